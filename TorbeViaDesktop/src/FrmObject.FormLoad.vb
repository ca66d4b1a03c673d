' Shows the list of business objects in a grid and lets the user add, find, filter and delete
' them, either as a normal window or as a modal picker. The ShowDialog overloads set the filter
' mode, group and picker flags before the form opens. On load the form reads the status combo,
' loads groups, fills the grid through LoadList and then applies permissions. LoadList, Filter and
' FindItem share the grid's DataTable and the fFinish flag. ADDNew and DEL both end by calling
' LoadList, so the grid is reloaded or reselected after each change.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.TransHQ
Partial Public Class FrmObject
    Inherits System.Windows.Forms.Form

    Private WithEvents cboStatus As ComboBoxTool
    Public WithEvents cboGroup As ComboBoxTool

    ''' <summary>
    ''' Business-layer object for this list; its _errorRaise event is shown below as a critical
    ''' message box.
    ''' </summary>
    Dim WithEvents cls As New BObject
    Dim m_isLoad As Boolean = False
    ''' <summary>
    ''' Set by FindItem once a match is activated; LoadList clears it before each search, so a stale
    ''' True would stop every later search at once.
    ''' </summary>
    Dim fFinish As Boolean = False
    Dim m_GroupObject As String = ""
    ''' <summary>
    ''' Value handed back by both ShowDialog overloads once the modal dialog closes.
    ''' </summary>
    Dim sSelect As String = ""
    ''' <summary>
    ''' Picker mode: when True, Escape closes the form.
    ''' </summary>
    Dim fSelect As Boolean = False
    ''' <summary>
    ''' Chooses the loader in LoadList; any value other than 0 or 1 is treated like 2.
    ''' </summary>
    Dim caseFilter As Integer = 0
    ''' <summary>
    ''' When True, the load handler shows btnMultiObject.
    ''' </summary>
    Dim MultiObject As Boolean = False
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    'Thêm chức năng chọn thông thường
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Keeps the caller's contact list in arrOContact for use while the form is open.
    ''' </summary>
    Sub New(ByVal m_arrOContact As IList(Of MPR_Object_Contact))
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        arrOContact = m_arrOContact
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Sets the picker state and blocks in the modal ShowDialog, so sSelect is read only after the
    ''' form has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal case_Filter As Integer) As String
        'caseFilter =0 : lấy tất cả đối tượng
        'caseFilter =1 : lấy khách hàng
        'caseFilter =2 : lấy nhà cung cấp
        fSelect = f_Select
        caseFilter = case_Filter
        Me.ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' Same as the overload above, but also passes a group ID that LoadList sends to the loader and
    ''' uses in its row filter, plus the flag that shows the multi-select button.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal case_Filter As Integer, ByVal s_GroupObject As String, Optional ByVal isMulti As Boolean = False) As String
        'caseFilter =0 : lấy tất cả đối tượng
        'caseFilter =1 : lấy khách hàng
        'caseFilter =2 : lấy nhà cung cấp
        MultiObject = isMulti
        fSelect = f_Select
        caseFilter = case_Filter
        m_GroupObject = s_GroupObject
        Me.ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' Permission flags filled by Security from the edit, add, delete and view rights of function
    ''' 11.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_secR As Boolean = False
    Dim fGrid As Boolean = False
    Private Sub FrmObject_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' Frees the form's resources each time it closes, whether it was shown modally or not.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+F1 opens help and skips every other shortcut; all other keys fall through to the
        ' checks below, and several can fire on one press.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(11)
        Else
            If e.Control AndAlso e.KeyCode = Keys.F12 Then
                T_UpdateNameEng.Visible = Not T_UpdateNameEng.Visible
            End If
            If e.KeyCode = Keys.F3 Then
                Me.T_Search.PerformClick()
            End If
            If e.KeyCode = Keys.F5 Then ' refresh
                Me.T_Refresh.PerformClick()
            End If
            If fSelect Then
                If e.KeyCode = Keys.Escape Then
                    Me.Close()
                End If
            End If
            ' F6 follows the btnEdit toolbar state set in Security, so a user without edit rights
            ' cannot reach Edit through the key.
            If e.KeyCode = Keys.F6 And tbManager.Tools("btnEdit").SharedProps.Enabled Then
                Edit()
            End If
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.T
                        Me.T_Add.PerformClick()
                    Case Keys.X
                        Me.T_ViewEdit.PerformClick()
                    Case Keys.I
                        Me.T_Import.PerformClick()
                    Case Keys.P
                        Me.T_Print.PerformClick()
                    Case Keys.A
                        Me.T_SelectAll.PerformClick()
                    Case Keys.L
                        FormatLang()
                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: cboStatus must be set before LoadList, because LoadList reads it to choose
    ''' inactive rows and skips filtering and reselection when it is Nothing.
    ''' </summary>
    Private Sub FrmObject_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.LabelBottom.Text = m_strLableList
        cboStatus = tbManager.Toolbars("tool1").Tools("cboStatus")
        ' Index 0 is the filter with no condition, so every loaded row is shown at first.
        cboStatus.SelectedIndex = 0
        If m_Lang <> Language.VN Then

            LoadLang(m_Lang)
        End If
        SetInfoTitle(Me)
        Me.Text = UltraLabel1.Text
        bntSendHQ.Visible = m_isSendHQ
        bntDownloadHQ.Visible = m_isSendHQ
        If MultiObject Then btnMultiObject.Visible = True
        LoadGroup()
        ' Loads data only when the grid is empty, so a form that already has a source keeps it.
        If Grid.DataSource Is Nothing Then
            LoadList()
        End If
        ' Runs after LoadList; LoadList may hide T_DEL and tbManager in supplier or customer mode,
        ' and Security only changes Enabled, so those stay hidden.
        Security()
    End Sub
    Private Sub Security()
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 11)
        f_SecE = f.U
        f_SecA = f.A
        f_SecD = f.D
        f_secR = f.R
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        tbManager.Tools("btnView").SharedProps.Enabled = f_secR
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        T_ViewEdit.Enabled = f_secR
        ' Sending e-mail depends on the view right of a separate function, 111.
        Dim mp As MFuncRight = getPermitFunc(m_UIDLogin, 111)
        Me.T_SendEmail.Visible = mp.R
        T_Export.Visible = QuyenExportExcel
        T_UpdateInfo.Visible = f_SecE
    End Sub

    ''' <summary>
    ''' Searches the child bands of rParent depth-first for the first row whose ColName cell equals
    ''' Value; rows with child bands are searched deeper, and only rows without them are compared.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        ' Once a match is found, every remaining recursive call returns at once.
        If fFinish Then Exit Sub

        For j As Integer = 0 To rParent.ChildBands.Count - 1
            For Each Row As UltraGridRow In rParent.ChildBands(j).Rows
                If Row.ChildBands IsNot Nothing Then
                    FindItem(Row, ColName, Value)
                Else
                    If Row.Cells(ColName).Value = Value Then
                        ' Expands the parent so the activated row can be seen.
                        rParent.ExpandAll()
                        Row.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads the grid for the current caseFilter; a non-empty s_ID also activates that row after
    ''' loading, as ADDNew does with a new object's ID.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")

        Dim isInActive As Boolean = False
        If Not cboStatus Is Nothing Then
            ' Index 3 asks the server for inactive rows, so Filter is not applied afterwards.
            If cboStatus.SelectedIndex = 3 Then
                isInActive = True
            End If
        End If
        Dim dt As DataTable
        If caseFilter = 0 Then
            dt = cls.getListAll2(m_GroupObject, m_UIDLogin, isInActive, s_ID)

        Else
            If caseFilter = 1 Then
                dt = cls.getList2(m_GroupObject, True, m_UIDLogin, isInActive)
                UltraLabel1.Text = TextMultiLang(m_Lang, "Danh sách khách hàng", 249)
            Else
                UltraLabel1.Text = TextMultiLang(m_Lang, "Danh sách nhà cung cấp", 250)
                dt = cls.getList2(m_GroupObject, False, m_UIDLogin, isInActive)
            End If
            T_DEL.Visible = False
            tbManager.Visible = False
            ' Shows only valid rows, limited to the caller's group when one was given. Filter,
            ' called further down, replaces this row filter whenever both combos are set.
            If m_GroupObject <> "" Then
                dt.DefaultView.RowFilter = "b_Valid=True and s_ObjectGroup_ID='" & m_GroupObject & "'"
            Else
                dt.DefaultView.RowFilter = "b_Valid=True"
            End If
        End If
        Dim dtOld As DataTable = Grid.DataSource
        ' When the full object list is loaded with an ID and the grid already holds data, only
        ' the returned row is merged into the current table. The old rows, and whatever row
        ' filter the table carries, are kept instead of being replaced.
        If caseFilter = 0 AndAlso Not dtOld Is Nothing AndAlso s_ID <> "" AndAlso dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            CopyRow(dtOld, "s_ID", dt.Rows(0))
            dt = dtOld
        End If
        ' Rebinding happens even when dt is the table already bound after the merge above.
        Grid.DataSource = dt

        ' Without the status combo the list is left unfiltered and nothing is reselected.
        If cboStatus Is Nothing Then Exit Sub
        If cboStatus.SelectedIndex <> 3 Then
            Filter()
        End If
        fFinish = False
        If s_ID <> "" Then
            If Grid.Rows.Count > 0 Then
                ' Top-level rows without child bands are compared directly; grouped rows are
                ' searched by FindItem and expanded when it finds the ID. Example: after adding
                ' object "A7", LoadList("A7") stops at the first row whose s_ID is "A7" and
                ' activates it.
                For i As Integer = 0 To Grid.Rows.Count - 1
                    Dim Row As UltraGridRow = Grid.Rows(i)
                    If Row.ChildBands Is Nothing Then
                        If Row.Cells("s_ID").Value = s_ID Then
                            Row.Activated = True
                            Exit Sub
                        End If
                    Else
                        FindItem(Row, "s_ID", s_ID)
                        If fFinish Then
                            Row.ExpandAll()
                            Exit Sub
                        End If
                    End If

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a row filter from the status combo, then adds the group chosen in cboGroup unless
    ''' index 0 is selected, and applies it to the grid's table view.
    ''' </summary>
    Private Sub Filter()

        ' Needs both combos and a bound DataTable; without any of them the current filter stays.
        If Me.cboStatus Is Nothing OrElse cboGroup Is Nothing Then Exit Sub
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        Dim s As String = ""
        If Me.cboStatus Is Nothing Then Exit Sub
        Select Case cboStatus.SelectedIndex
            Case 0
                s = "1=1"
            Case 1
                ' Index 1 also counts rows with a null b_Valid as active.
                s = "b_Valid=true or b_Valid is null"
            Case 2
                s = "b_Valid=false"
            Case Else
                s = ""
        End Select
        ' Index 0 of cboGroup stands for every group, so no group condition is added.
        If cboGroup.SelectedIndex <> 0 Then
            If s <> "" Then
                s &= " AND s_ObjectGroup_ID='" & cboGroup.Value.ToString & "'"
            Else
                ' Used when status index 3 gave no condition, so the group is the whole filter.
                s = "s_ObjectGroup_ID='" & cboGroup.Value.ToString & "'"
            End If
        End If

        dt.DefaultView.RowFilter = s
    End Sub

    ''' <summary>
    ''' Opens the new-object form with the supplier box pre-ticked in supplier mode and the customer
    ''' box in every other mode, then reloads and selects the returned ID.
    ''' </summary>
    Public Sub ADDNew()
        Dim s As String = ""
        Dim f As New FrmNewObject
        If caseFilter = 2 Then
            f.chCustomer.Checked = False
            f.chSupplier.Checked = True
        Else
            f.chCustomer.Checked = True
            f.chSupplier.Checked = False
        End If
        s = f.ShowDialog(False)
        ' An empty return means nothing was saved, so the grid is left as it is.
        If s <> "" Then
            LoadList(s)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the object on the HQ server when HQ sync is on; with sync off it returns True so the
    ''' local delete goes ahead.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If Not m_isSendHQ Then Return True
        ' The upload client is created on first use and reused by later calls.
        If clsUploadHQ Is Nothing Then
            clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        End If
        Return clsUploadHQ.DelObject(ID)
    End Function
    ''' <summary>
    ''' Deletes the selected objects, or only the active row when at most one is selected, checking
    ''' linked data and open balances first, then deleting on HQ, then in the local database, and
    ''' logging each delete.
    ''' </summary>
    Public Sub DEL()
        Dim Row As UltraGridRow = Grid.ActiveRow
        If Row Is Nothing OrElse Row.Index = -1 Then Exit Sub
        ' Group-by rows hold no object, so nothing is deleted.
        If Row.IsGroupByRow Then Exit Sub

        Dim ID As String = ""
        Dim Object_ID As String = ""
        Dim Object_Name As String = ""
        Dim s_Event As String = ""
        Try
            If Grid.Selected.Rows.Count > 1 Then
                Dim s As String = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                ' For a batch the user confirms once, up front, with the selected count in the
                ' message.
                If ShowMsgYesNoCancel(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    Object_ID = Grid.Selected.Rows(i).Cells("s_Object_ID").Value
                    Object_Name = Grid.Selected.Rows(i).Cells("s_Name").Value

                    ' Objects with linked data are skipped and the batch goes on with the next
                    ' row.
                    If Not cls.CheckDelete(ID) Then
                        ShowMsg("Khách hàng [" & Object_ID & " đã phát sinh dữ liệu liên quan, không thể xóa", m_MsgCaption)
                        Continue For
                    End If

                    Dim v As MLS_Objects = cls.getInfo(ID, False)
                    If v IsNot Nothing AndAlso v.s_ID <> "" Then
                        ' Any positive commission, opening balance or deposit stops the whole
                        ' batch at this row, so rows already deleted stay deleted and the grid is
                        ' not reloaded.
                        If v.BeginCommision > 0 Then
                            ShowMsg("Đối tượng '" & Object_Name & "' còn tiền hoa hồng chưa chi: " & Format(v.BeginCommision, m_strFormatCur), "Thông báo")
                            Exit Sub
                        End If
                        If v.m_FirstIncome > 0 Then
                            ShowMsg("Đối tượng '" & Object_Name & "' còn công nợ đầu kỳ: " & Format(v.m_FirstIncome, m_strFormatCur), "Thông báo")
                            Exit Sub
                        End If
                        If v.m_FirstOutcome > 0 Then
                            ShowMsg("Đối tượng '" & Object_Name & "' còn công nợ đầu kỳ: " & Format(v.m_FirstOutcome, m_strFormatCur), "Thông báo")
                            Exit Sub
                        End If
                        If v.m_CurIncome > 0 Then
                            ShowMsg("Đối tượng '" & Object_Name & "' còn tiền gối đầu đầu kỳ: " & Format(v.m_CurIncome, m_strFormatCur), "Thông báo")
                            Exit Sub
                        End If
                        If v.m_CurOutcome > 0 Then
                            ShowMsg("Đối tượng '" & Object_Name & "' còn tiền gối đầu đầu kỳ: " & Format(v.m_CurOutcome, m_strFormatCur), "Thông báo")
                            Exit Sub
                        End If
                    End If
                    ' When the HQ delete fails the user chooses whether to delete locally anyway;
                    ' No stops the batch.
                    If Not DELHQ(Grid.Selected.Rows(i).Cells("s_ID").Value) Then
                        Dim S1 As String = ""
                        If m_Lang = Language.VN Then
                            S1 = "Không thể xóa đối tượng '" & Object_Name & "' trên HQ !" & vbCrLf & " Có chấp nhận xóa đối tượng này không ?"

                        Else
                            S1 = clsLang.getLang(m_Lang, 933) & " '" & Object_Name & "' " & clsLang.getLang(m_Lang, 934) & " !" & vbCrLf & " " & clsLang.getLang(m_Lang, 935)
                        End If
                        If ShowMsgYesNo(S1, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                    ' A failed local delete reloads the list so rows already removed disappear,
                    ' then stops.
                    If Not cls.DELETEDB(ID) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                    If m_Lang = Language.VN Then
                        s_Event = "Xóa đối tượng có mã '" & Object_ID & "'(" & ID & ")"
                    Else
                        s_Event = clsLang.getLangEvent(m_Lang, 33) & " '" & Object_ID & "'"
                    End If
                    UpdateEvent(m_UIDLogin, s_Event, TypeEvents.Delete)
                Next
            Else
                ID = Row.Cells("s_ID").Value
                Object_ID = Row.Cells("s_Object_ID").Value
                Object_Name = Row.Cells("s_Name").Value

                ' In single mode the checks come before the confirmation, so the user is asked
                ' only about an object that can be deleted.
                If Not cls.CheckDelete(ID) Then
                    ShowMsg(m_DataRelation, m_MsgCaption)
                    Exit Sub
                End If

                Dim v As MLS_Objects = cls.getInfo(ID, False)
                If v IsNot Nothing AndAlso v.s_ID <> "" Then
                    If v.BeginCommision > 0 Then
                        ShowMsg("Đối tượng '" & Object_Name & "' còn tiền hoa hồng chưa chi: " & Format(v.BeginCommision, m_strFormatCur), "Thông báo")
                        Exit Sub
                    End If
                    If v.m_FirstIncome > 0 Then
                        ShowMsg("Đối tượng '" & Object_Name & "' còn công nợ đầu kỳ: " & Format(v.m_FirstIncome, m_strFormatCur), "Thông báo")
                        Exit Sub
                    End If
                    If v.m_FirstOutcome > 0 Then
                        ShowMsg("Đối tượng '" & Object_Name & "' còn công nợ đầu kỳ: " & Format(v.m_FirstOutcome, m_strFormatCur), "Thông báo")
                        Exit Sub
                    End If
                    If v.m_CurIncome > 0 Then
                        ShowMsg("Đối tượng '" & Object_Name & "' còn tiền gối đầu đầu kỳ: " & Format(v.m_CurIncome, m_strFormatCur), "Thông báo")
                        Exit Sub
                    End If
                    If v.m_CurOutcome > 0 Then
                        ShowMsg("Đối tượng '" & Object_Name & "' còn tiền gối đầu đầu kỳ: " & Format(v.m_CurOutcome, m_strFormatCur), "Thông báo")
                        Exit Sub
                    End If
                End If

                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> DialogResult.Yes Then
                    Exit Sub
                End If

                If Not DELHQ(ID) Then
                    Dim S As String = ""
                    If m_Lang = Language.VN Then
                        S = "Không thể xóa đối tượng '" & Object_Name & "' trên HQ !" & vbCrLf & " Có chấp nhận xóa đối tượng này không ?"

                    Else
                        S = clsLang.getLang(m_Lang, 933) & " '" & Object_Name & "' " & clsLang.getLang(m_Lang, 934) & " !" & vbCrLf & " " & clsLang.getLang(m_Lang, 935)
                    End If
                    If ShowMsgYesNo(S, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Unlike the batch path, a failed delete here leaves the grid as it is.
                If Not cls.DELETEDB(ID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
                If m_Lang = Language.VN Then
                    s_Event = "Xóa đối tượng có mã '" & Object_ID & "'(" & ID & ")"
                Else
                    s_Event = clsLang.getLangEvent(m_Lang, 33) & " '" & Object_ID & "'"
                End If
                UpdateEvent(m_UIDLogin, s_Event, TypeEvents.Delete)
            End If
            ' Reloaded without an ID, so after a delete no row is reselected.
            LoadList()

        Catch ex As Exception
            ' Any exception ends the delete with its message, and the list is not reloaded.
            MsgBox(ex.Message)
        End Try


    End Sub

End Class
