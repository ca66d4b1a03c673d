' Validates and saves a customer or supplier record entered on this form, then writes its address
' grid, logs an event and, when enabled, uploads the record to HQ. SAVE drives this flow: it runs
' CheckOK first, builds the log text, calls b.UPDATEDB, and only after that succeeds touches
' addresses, contacts and SendHQ. The same file holds image byte helpers and the address combos,
' where nation filters provinces and province filters districts through DataView row filters. In
' each combo the value "-1" is an entry that opens a creation dialog instead of being a real
' choice.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, showing a message and
    ''' focusing the control at fault, so the user fixes one problem at a time. It returns True only
    ''' when every check passes, and it may rewrite the income, outcome and sort text boxes to
    ''' defaults along the way.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtObjectID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã đối tượng !", 181)
            txtObjectID.Focus()
            Return False
        ElseIf b.CheckDulicate(txtObjectID.Text, txtSID.Text) = True Then
            ShowMsgMultiLang("Mã đối tượng bị trùng !", 253)
            txtObjectID.Focus()
            Return False
        ElseIf txtPhone1.Text <> "" AndAlso txtPhone1.Text = txtPhone2.Text Then
            ShowMsg("Số điện thoại 1 bị trùng Số điện thoại 2 !", "Thông báo")
            txtPhone1.Focus()
            Return False
        End If
        ' Both phone checks share this variable, and the message shows its value after the call.
        Dim s_Contact_ID As String = ""
        If txtPhone1.Text <> "" Then
            ' Single quotes are doubled before the phone number is passed on, the same escaping
            ' the combo filters below use.
            If (b.CheckDuplicate_Phone(txtPhone1.Text.Trim.Replace("'", "''"), txtSID.Text, s_Contact_ID) = True) Then
                ShowMsgMultiLang("Số điện thoại 1 bị trùng với khách hàng - nhà cung cấp khác '" & s_Contact_ID & "' !", 253)
                txtPhone1.Focus()
                Return False
            End If
        End If
        If txtPhone2.Text <> "" Then
            If (b.CheckDuplicate_Phone(txtPhone2.Text.Trim.Replace("'", "''"), txtSID.Text, s_Contact_ID) = True) Then
                ShowMsgMultiLang("Số điện thoại 2 bị trùng với khách hàng - nhà cung cấp khác '" & s_Contact_ID & "' !", 253)
                txtPhone2.Focus()
                Return False
            End If
        End If
        If chCustomer.Checked = False AndAlso chSupplier.Checked = False Then
            ShowMsgMultiLang("Chưa check vào tùy chọn khách hàng hay nhà cung cấp !", 254)
            chCustomer.Focus()
            Return False
        ElseIf txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên đối tượng !", 255)
            txtName.Focus()
            Return False
        ElseIf cboGroup.Value Is Nothing OrElse cboGroup.Value = "" OrElse cboGroup.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhóm đối tượng !", 256)
            cboGroup.Focus()
            Return False
        ElseIf cboEmployee.Value Is Nothing OrElse cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách !", 877)
            cboEmployee.Focus()
            Return False
        End If
        ' Assigning the number 0 to Text stores "0" through VB's implicit conversion, so the
        ' numeric checks below see a value.
        If txtCurIncome.Text = "" Then txtCurIncome.Text = 0
        If txtCurOutcome.Text = "" Then txtCurOutcome.Text = 0
        ' Deposit checks run only for an edit, because they compare against the stored record.
        If txtSID.Text <> "" Then      'NEU KHONG PHAI THEM MOI
            Dim CurIncome As Double = 0
            If IsNumber(txtCurIncome.Text) = True Then CurIncome = txtCurIncome.Text

            Dim CurOutcome As Double = 0
            If IsNumber(txtCurOutcome.Text) = True Then CurOutcome = txtCurOutcome.Text

            ' The stored record is read again here; if it cannot be found, the save is refused
            ' rather than skipping the check.
            Dim ObjOld As TorbeVia.Model.MLS_Objects = b.getInfo(txtSID.Text, False)
            If ObjOld Is Nothing OrElse ObjOld.s_ID = "" Then
                ShowMsg("Lỗi kiểm tra thông tin", "Thông báo")
                Return False
            End If
            Dim InDeposit, Outdeposit As Double
            If ObjOld.b_Customer = True Then
                ' The check only applies when the opening income is lowered. Example: old
                ' m_CurIncome 500, new 300, Instock_Deposit_Income 150 gives 150 + 300 - 500 =
                ' -50, so the save is refused; with a deposit of 250 the result is 50 and it
                ' passes.
                If Convert.ToDouble(ObjOld.m_CurIncome) > CurIncome Then
                    InDeposit = ObjOld.Instock_Deposit_Income + CurIncome - Convert.ToDouble(ObjOld.m_CurIncome)
                    If InDeposit < 0 Then
                        ShowMsgMultiLang("Việc hiệu chỉnh làm cho tiền đặt cọc của khách hàng bị âm !", 453)
                        txtCurIncome.Focus()
                        Return False
                    End If
                End If
            End If
            If ObjOld.b_Supplier = True Then
                ' Same rule for the supplier side, using the outcome values and
                ' Instock_Deposit_Outcome.
                If Convert.ToDouble(ObjOld.m_CurOutcome) > CurOutcome Then
                    Outdeposit = ObjOld.Instock_Deposit_Outcome + CurOutcome - Convert.ToDouble(ObjOld.m_CurOutcome)
                    If Outdeposit < 0 Then
                        ShowMsgMultiLang("Việc hiệu chỉnh làm cho tiền đặt cọc của NCC bị âm !", 453)
                        txtCurOutcome.Focus()
                        Return False
                    End If
                End If
            End If
        End If
        ' An empty or non-numeric sort value is replaced with "0" instead of being rejected. Or
        ' evaluates both sides, which is harmless here.
        If txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then txtIDSort.Text = "0"
        Return True
    End Function
    ''' <summary>
    ''' Returns True without doing anything when m_isSendHQ is off, so SAVE shows no warning in that
    ''' case.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim Result As Boolean = True
        If m_isSendHQ = True Then
            ' The upload object is created lazily with the stored connection settings and kept in
            ' the field for later saves.
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Result = clsUploadHQ.UploadObject(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            ' insertTblDownload runs only after a successful upload.
            If Result = True Then insertTblDownload()
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Returns True only after b.UPDATEDB succeeds. A failed check or a failed update leaves the
    ''' Boolean result at its default, False.
    ''' </summary>
    Private Function SAVE() As Boolean
        If CheckOK() = False Then Exit Function
        Dim ObjInfo As TorbeVia.Model.MLS_Objects = setInfo()
        Dim MessUpdate As String = ""
        ' When both the customer and supplier boxes are checked, the supplier text below
        ' overwrites this one.
        If ObjInfo.b_Customer = True Then
            ' Language 1 uses built-in Vietnamese text; any other language reads the words from
            ' clsLang by numeric key.
            If m_Lang = 1 Then
                MessUpdate = " khách hàng "
            Else
                MessUpdate = " " & clsLang.getLang(m_Lang, 257).ToLower & " "
            End If
        End If
        If ObjInfo.b_Supplier = True Then
            If m_Lang = 1 Then
                MessUpdate = " nhà cung cấp "
            Else
                MessUpdate = " " & clsLang.getLang(m_Lang, 258).ToLower & " "
            End If
        End If
        Dim MessInsert As String = ""
        ' An empty s_ID marks a new record, so the log text says added; otherwise it says edited
        ' and, in language 1, also includes the internal ID.
        If ObjInfo.s_ID = "" Then
            If m_Lang = 1 Then
                MessInsert = "Thêm mới " & MessUpdate & " có mã '" & ObjInfo.s_Object_ID & "'"
            Else
                MessInsert = m_AddNew & " " & MessUpdate & " " & clsLang.getLang(m_Lang, 506) & " '" & ObjInfo.s_Object_ID & "'"
            End If
        Else
            If m_Lang = 1 Then
                MessInsert = "Hiệu chỉnh " & MessUpdate & " có mã '" & ObjInfo.s_Object_ID & "'(" & ObjInfo.s_ID & ")"
            Else
                MessInsert = clsLang.getLang(m_Lang, 905) & " " & MessUpdate & " " & clsLang.getLang(m_Lang, 506) & " '" & ObjInfo.s_Object_ID & "'"
            End If
        End If

        If b.UPDATEDB(ObjInfo, False) = True Then
            ' UpdateData commits any cell still being edited into the grid's DataTable before that
            ' table is read.
            GridAddress.UpdateData()
            Dim dtAddress As DataTable = CType(GridAddress.DataSource, DataTable)
            ' The table is cleared only when b.UpdateAddress reports success, so a failed address
            ' write keeps the rows on the form.
            If Not dtAddress Is Nothing Then If b.UpdateAddress(ObjInfo.s_ID, dtAddress) = True Then dtAddress.Clear()
            UpdateEvent(m_UIDLogin, MessInsert, TypeEvents.Update, "", "")
            ' keySelect and fSAVE are set after a successful save, so other code on the form can
            ' see the saved ID and that a save happened.
            keySelect = ObjInfo.s_ID

            ObjInfo.arrContact = CType(GridContact.DataSource, IList(Of MLS_Contacts))
            ObjInfo.arrDiscount = Nothing

            ' A failed HQ upload only shows a warning; the local save already happened and SAVE
            ' still returns True.
            If SendHQ(ObjInfo.s_ID) = False Then ShowMsgMultiLang("Không gởi được đối tượng này lên HQ, vui lòng gởi lại phiếu này sau !", 906)
            fSAVE = True
            Return True
        End If
    End Function
    ''' <summary>
    ''' Linear search that returns the zero-based position of the first contact whose s_ID matches,
    ''' or -1 when none does. A Nothing list would throw when For Each starts.
    ''' </summary>
    Private Function getindexArrOContact(ByVal Arr As IList(Of TorbeVia.Model.MLS_Contacts), ByVal s_Contact_ID As String) As Integer
        Dim i As Integer = 0
        For Each it As MLS_Contacts In Arr
            If it.s_ID = s_Contact_ID Then
                Return i
            Else
                i += 1
            End If
        Next
        Return -1
    End Function
    Private Function toImage(ByVal ArrByte() As Byte) As Image
        ' Nothing in gives Nothing out, so a missing picture leaves the box empty.
        If ArrByte Is Nothing Then Return Nothing
        ' The stream is not closed, because a GDI+ Image created from a stream needs that stream
        ' for its whole lifetime.
        Dim memStream As New System.IO.MemoryStream(ArrByte)
        Return Image.FromStream(memStream)
    End Function
    Private Function getArrByte(ByVal IM As Image) As Byte()
        Dim memStream As New System.IO.MemoryStream
        ' Saving in the image's RawFormat keeps its original encoding, such as JPEG, instead of
        ' converting it.
        IM.Save(memStream, IM.RawFormat)
        Dim Buffer() As Byte = memStream.ToArray
        memStream.Close()
        Return Buffer
    End Function
    ''' <summary>
    ''' Loads a JPEG-family file chosen by the user into the given picture box. Cancelling, an empty
    ''' name or a missing file leaves the current image unchanged.
    ''' </summary>
    Private Sub OpenImage(ByVal PIM As Infragistics.Win.UltraWinEditors.UltraPictureBox)
        Dim OpenFileName As New OpenFileDialog
        OpenFileName.Title = TextMultiLang(m_Lang, "Chọn file nội dung", 2)
        OpenFileName.Filter = "Image Files(*.JPG;*.JPEG;*.JPE;*.JFIF)|*.JPG;*.JPEG;*.JPE;*.JFIF"
        OpenFileName.FilterIndex = 1
        OpenFileName.FileName = ""
        Dim result As DialogResult = OpenFileName.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FileName As String = OpenFileName.FileName
        If FileName = "" Then Exit Sub
        If (System.IO.File.Exists(FileName) = False) Then Exit Sub
        ' FileShare.ReadWrite lets the file be opened even if another process already has it open
        ' for writing.
        Dim FStream As New System.IO.FileStream(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Dim Buffer(FStream.Length) As Byte
        FStream.Read(Buffer, 0, FStream.Length)
        FStream.Close()
        ' The file is copied into memory first, so the file handle is closed before the image is
        ' built from the memory stream.
        Dim MemStream As New System.IO.MemoryStream(Buffer)
        PIM.Image = System.Drawing.Image.FromStream(MemStream)
        MemStream = Nothing
    End Sub
    ''' <summary>
    ''' Performs the same steps as OpenImage for a second picture box.
    ''' </summary>
    Private Sub OpenImage2(ByVal PIM As Infragistics.Win.UltraWinEditors.UltraPictureBox)
        Dim OpenFileName As New OpenFileDialog
        OpenFileName.Title = TextMultiLang(m_Lang, "Chọn file nội dung", 2)
        OpenFileName.Filter = "Image Files(*.JPG;*.JPEG;*.JPE;*.JFIF)|*.JPG;*.JPEG;*.JPE;*.JFIF"
        OpenFileName.FilterIndex = 1
        OpenFileName.FileName = ""
        Dim result As DialogResult = OpenFileName.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FileName As String = OpenFileName.FileName
        If FileName = "" Then Exit Sub
        If (System.IO.File.Exists(FileName) = False) Then Exit Sub
        Dim FStream As New System.IO.FileStream(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Dim Buffer(FStream.Length) As Byte
        FStream.Read(Buffer, 0, FStream.Length)
        FStream.Close()
        Dim MemStream As New System.IO.MemoryStream(Buffer)
        PIM.Image = System.Drawing.Image.FromStream(MemStream)
        MemStream = Nothing
    End Sub
#Region "CBO DIA CHI"
    ''' <summary>
    ''' Hides every column, then shows only the name and code. The first row is tinted LightCyan.
    ''' </summary>
    Private Sub cboNation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNation.InitializeLayout
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Nation_ID").Hidden = False
        If cboNation.Rows.Count > 0 Then cboNation.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan

        cboNation.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboNation.DisplayLayout.Bands(0).Columns("s_Nation_ID").PerformAutoResize(4)

    End Sub
    Private Sub cboNation_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.AfterCloseUp
        ' An empty value means nothing was picked. "-1" opens the new-nation dialog, but only when
        ' the permission check allows adding.
        If cboNation.Value = "" Then
            Exit Sub
        ElseIf cboNation.Value = "-1" Then
            Dim rightFunc As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 13)
            If rightFunc.A = False Then ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption) : Exit Sub
            Dim frm As New frmNewNationalities
            ' The dialog returns the new ID, or "" when cancelled. On success the list is reloaded
            ' so the new nation can be selected.
            Dim s_ID As String = frm.ShowDialog(True)
            If s_ID <> "" Then
                cboNation.DataSource = b.getListNation()
                cboNation.Value = s_ID
            Else
                cboNation.Value = Nothing
                SetDefault()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-filters the province table's DefaultView for the chosen nation. If only one row or none
    ''' is left, the province is cleared.
    ''' </summary>
    Private Sub cboNation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.ValueChanged
        Dim dt As DataTable = cboProvince.DataSource
        If dt Is Nothing Then Exit Sub
        Dim s_Where As String = getFilterProvince()
        dt.DefaultView.RowFilter = s_Where
        If cboProvince.Rows.Count > 1 Then
            cboProvince.Rows(0).Activated = True
        Else
            cboProvince.Value = Nothing
        End If
    End Sub

    Private Sub cboProvince_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProvince.InitializeLayout
        ' fcboProvince makes this layout run only once, even when the DataSource is replaced after
        ' a new province is added.
        If fcboProvince = True Then Exit Sub
        fcboProvince = True
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Province_ID").Hidden = False
        If cboProvince.Rows.Count > 0 Then cboProvince.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        cboProvince.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboProvince.DisplayLayout.Bands(0).Columns("s_Province_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboProvince_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.AfterCloseUp
        If cboProvince.Value Is Nothing Then Exit Sub
        If cboProvince.Value = "" Then Exit Sub
        If cboProvince.Value = "-1" Then
            ' The current nation is passed to the new-province dialog; the "-1" entry is sent as
            ' "" so no real nation is implied.
            Dim s_Nation_ID As String = cboNation.Value
            If s_Nation_ID = "-1" Then s_Nation_ID = ""
            Dim rightFunc As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 14)
            If rightFunc.A = False Then ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption) : Exit Sub
            Dim frm As New FrmNewProvince
            Dim s_ID As String = frm.ShowDialog(True, s_Nation_ID)
            If s_ID <> "" Then
                cboProvince.DataSource = b.getListProvince()
                cboProvince.Value = s_ID
            Else
                cboProvince.Value = Nothing
                SetDefault()
            End If
        Else
            ' Any other value passes the province filter to FilterOwnerCombo_CloseUp.
            FilterOwnerCombo_CloseUp(sender, getFilterProvince())
        End If
    End Sub
    ''' <summary>
    ''' Same cascade one level down. Here the second row (index 1) is activated rather than the
    ''' first.
    ''' </summary>
    Private Sub cboProvince_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.ValueChanged
        Dim dt As DataTable = cboDistrict.DataSource
        If dt Is Nothing Then Exit Sub
        Dim s_Where As String = getFilterDistrict()
        dt.DefaultView.RowFilter = s_Where
        If cboDistrict.Rows.Count > 1 Then
            cboDistrict.Rows(1).Activate()
        Else
            cboDistrict.Value = Nothing
        End If
    End Sub
    Private Sub cboDistrict_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboDistrict.InitializeLayout
        If fcboDistrict = True Then Exit Sub
        fcboDistrict = True
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_District_ID").Hidden = False
        If cboDistrict.Rows.Count > 0 Then cboDistrict.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        cboDistrict.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboDistrict.DisplayLayout.Bands(0).Columns("s_District_ID").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' "1=0" matches no rows, so with no real province selected even the "-1" entry is hidden.
    ''' Example: province P1 gives (s_ID='-1' or s_Province_ID='P1'), which keeps the add-new row
    ''' plus that province's districts.
    ''' </summary>
    Private Function getFilterDistrict() As String
        If cboProvince.Value Is Nothing OrElse cboProvince.Value = "-1" Then
            Return "1=0"
        End If
        ' Doubling single quotes keeps the filter expression valid when an ID contains a quote.
        Return "(s_ID='-1' or s_Province_ID='" & cboProvince.Value.ToString.Replace("'", "''") & "')"
    End Function


    ''' <summary>
    ''' Same pattern as getFilterDistrict, keyed on the nation: "1=0" when none is chosen, otherwise
    ''' the "-1" row plus that nation's provinces.
    ''' </summary>
    Private Function getFilterProvince() As String
        If cboNation.Value Is Nothing OrElse cboNation.Value = "-1" Then
            Return "1=0"
        End If
        Return "(s_ID='-1' or s_Nation_ID='" & cboNation.Value.ToString.Replace("'", "''") & "')"
    End Function

    Private Sub cboDistrict_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDistrict.AfterCloseUp
        If cboDistrict.Value Is Nothing Then Exit Sub
        ' Unlike the province handler, there is no separate check for "" here, and the permission
        ' check runs before the province is read.
        If cboDistrict.Value = "-1" Then
            Dim rightFunc As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 15)
            If rightFunc.A = False Then ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption) : Exit Sub
            Dim s_Province_ID As String = cboProvince.Value
            If s_Province_ID = "-1" Then s_Province_ID = ""
            Dim frm As New frmNewDistrict(s_Province_ID)
            Dim s_ID As String = frm.ShowDialog(True)
            If s_ID <> "" Then
                cboDistrict.DataSource = b.getListDistrict()
                cboDistrict.Value = s_ID
            Else
                cboDistrict.Value = Nothing
                SetDefault()
            End If
        Else
            FilterOwnerCombo_CloseUp(sender, getFilterDistrict())
        End If
    End Sub
#End Region
#Region "cbo NHOM DOI TUONG"

    ''' <summary>
    ''' Same add-new pattern as the address combos, but cancelling only clears the value and does
    ''' not call SetDefault.
    ''' </summary>
    Private Sub cboGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.AfterCloseUp
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        If cboGroup.Value = "-1" Then
            Dim rightFunc As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 26)
            If rightFunc.A = False Then ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption) : Exit Sub
            Dim frm As New FrmNewObjectGroup
            Dim s_ID As String = frm.ShowDialog(True)
            If s_ID <> "" Then
                cboGroup.DataSource = b.getListGroup()
                cboGroup.Value = s_ID
            Else
                cboGroup.Value = Nothing
            End If
        End If
    End Sub

#End Region
End Class
