' Drives a form that creates or edits one contact record, with lookup combos for type, position,
' department, nation, province and district, and a grid of related objects. An empty txtSID marks
' a new record and a filled one an existing record; permission checks and the wording of the event
' log both follow that flag. LoadInfo fills the controls for an existing record, CheckOK validates
' them, and SAVE builds an MLS_Contacts, passes it to cls.UPDATEDB, logs the event and updates the
' caller's arrOContact list. The ShowDialog overload returns the key of the last saved record.
Imports NewDB
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Runtime.InteropServices.Marshal
Partial Public Class FrmNewContact
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors from the business object come back through its _errorRaise event and are shown in a
    ''' critical message box.
    ''' </summary>
    Private WithEvents cls As New BContacts
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Key of the last record saved through SAVE; it stays "" until a save succeeds, and ShowDialog
    ''' returns it.
    ''' </summary>
    Private keySelect As String = ""
    Dim arrObjectContact As New List(Of MPR_Object_Contact)


    Private Sub cls__errorRaise(ByVal message As String) Handles cls._errorRaise
        MsgBox(message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub


    ''' <summary>
    ''' Shows the form modally and, once it closes, returns keySelect, so a caller that got "" knows
    ''' no save succeeded while the form was open.
    ''' </summary>
    Overloads Function ShowDialog(ByVal f As Boolean) As String
        showDAL = f
        ShowDialog()
        Return keySelect
    End Function


    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Keeps the caller's list reference in arrOContact, so the entries SAVE replaces or adds are
    ''' visible to the caller after the form closes.
    ''' </summary>
    Public Sub New(ByVal m_arrOContact As IList(Of MLS_Contacts))
        InitializeComponent()
        arrOContact = m_arrOContact
    End Sub
    Private Sub FrmNewContact_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtContact_ID.Focus()
    End Sub
    ''' <summary>
    ''' Escape closes the form, F2 and F4 click the save and save-and-close buttons, and Ctrl+L
    ''' opens the language formatting form.
    ''' </summary>
    Private Sub FrmNewContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
        IF e.KeyCode=Keys.F2 THEN Me.btnSave.PerformClick
        IF e.KeyCode=Keys.F4 THEN Me.btnSaveClose.PerformClick
        if e.Control AND e.KeyCode=Keys.L THEN FormatLang
    End Sub
    Private Sub FrmNewContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Language 1 uses the text built into the designer; any other language is applied through
        ' LoadLang.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
        Me.BackColor = m_sysColor
        Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' The combos and the empty grid are bound here only for a new record; if LoadInfo has
        ' already filled txtSID, this block is skipped, so the selections LoadInfo made are not
        ' reset.
        If txtSID.Text = "" Then
            cboType.DisplayMember = "s_Name"
            cboType.ValueMember = "i_ID"
            cboType.Value = ""
            cboType.DataSource = cls.getListType()

            cboPosition.DisplayMember = "s_Name"
            cboPosition.ValueMember = "i_ID"
            cboPosition.Value = ""
            cboPosition.DataSource = cls.getListPosition()


            cboDepartment.DisplayMember = "s_Name"
            cboDepartment.ValueMember = "i_ID"
            cboDepartment.Value = ""
            cboDepartment.DataSource = cls.getListDepartment()


            cboNation.DisplayMember = "s_Name"
            cboNation.ValueMember = "s_ID"
            cboNation.Value = ""
            cboNation.DataSource = cls.getListNation()

            cboProvince.DisplayMember = "s_Name"
            cboProvince.ValueMember = "s_ID"
            cboProvince.Value = ""
            cboProvince.DataSource = cls.getListProvince()


            cboDistrict.DisplayMember = "s_Name"
            cboDistrict.ValueMember = "s_ID"
            cboDistrict.Value = ""
            cboDistrict.DataSource = cls.getListDistrict()
            Dim arr As IList(Of MPR_Object_Contact) = New List(Of MPR_Object_Contact)
            Me.GridObject.DataSource = arr
        End If
        Security()
    End Sub

#Region "Function"
    ''' <summary>
    ''' Returns the form to the new-record state: an empty txtSID makes the next save an insert, and
    ''' the grid is rebound to a fresh empty list.
    ''' </summary>
    Private Sub ClearInfo()
        Me.GridObject.DataSource = Nothing
        Dim Arr As IList(Of MPR_Object_Contact) = New List(Of MPR_Object_Contact)
        Me.GridObject.DataSource = Arr
        txtSID.Text = ""
        txtContact_ID.Text = ""
        txtName.Text = ""
        cboType.Value = Nothing
        cboPosition.Value = Nothing
        cboDepartment.Value = Nothing
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtAddress.Text = ""
        cboNation.Value = Nothing
        cboProvince.Value = Nothing
        cboDistrict.Value = Nothing
        txtNote.Text = ""
        txtContact_ID.Focus()
        txtContact_ID.SelectAll()

    End Sub
    ''' <summary>
    ''' Loads one contact by SID into the controls; it stops early when no record is found, or when
    ''' the record has an empty s_ID or an ordinal of 0, leaving the grid unbound.
    ''' </summary>
    Sub LoadInfo(ByVal SID As String)
        Dim obj As MLS_Contacts = cls.getInfo(SID)
        If obj Is Nothing Then
            Exit Sub
        End If
        txtIDSort.Text = obj.i_Ordinal.ToString()

        Dim LstDistrict As DataTable, LstProvince As DataTable, LstNation As DataTable
        'Lưới đối tượng-hệ thống
        GridObject.DataSource = Nothing
        ' Before this check only txtIDSort has been filled and the grid unbound.
        If obj.s_ID = "" Or obj.i_Ordinal = 0 Then Exit Sub
        txtSID.Text = obj.s_ID
        txtContact_ID.Text = obj.s_Contact_ID
        txtName.Text = obj.s_Name
        cboType.DisplayMember = "s_Name"
        cboType.ValueMember = "i_ID"
        cboType.Value = ""
        cboType.DataSource = cls.getListType()
        If obj.i_ContactType_ID <> 0 Then cboType.Value = obj.i_ContactType_ID
        cboPosition.DisplayMember = "s_Name"
        cboPosition.ValueMember = "i_ID"
        cboPosition.Value = ""
        cboPosition.DataSource = cls.getListPosition()
        If obj.i_Position_ID <> 0 Then cboPosition.Value = obj.i_Position_ID
        cboDepartment.DisplayMember = "s_Name"
        cboDepartment.ValueMember = "i_ID"
        cboDepartment.Value = ""
        cboDepartment.DataSource = cls.getListDepartment()
        If obj.i_Department_ID <> 0 Then cboDepartment.Value = obj.i_Department_ID
        txtPhone1.Text = obj.s_Phone1
        txtPhone2.Text = obj.s_Phone2
        txtFax.Text = obj.s_Fax
        txtEmail.Text = obj.s_Email
        txtAddress.Text = obj.s_Address

        LstNation = cls.getListNation
        LstProvince = cls.getListProvince
        LstDistrict = cls.getListDistrict
        cboNation.DisplayMember = "s_Name"
        cboNation.ValueMember = "s_ID"
        cboNation.Value = ""
        cboNation.DataSource = LstNation

        cboProvince.DisplayMember = "s_Name"
        cboProvince.ValueMember = "s_ID"
        cboProvince.Value = ""
        cboProvince.DataSource = LstProvince

        cboDistrict.DisplayMember = "s_Name"
        cboDistrict.ValueMember = "s_ID"
        cboDistrict.Value = ""
        cboDistrict.DataSource = LstDistrict
        ' The stored record only has a district, so province and nation are worked out from it:
        ' the district row's s_Province_ID picks the province, and that province row's s_Nation_ID
        ' picks the nation.
        If obj.s_DistrictID <> "" Then
            Dim ProvinceID As String = ""
            cboDistrict.Value = obj.s_DistrictID
            If Not cboDistrict.ActiveRow Is Nothing Then
                ProvinceID = cboDistrict.ActiveRow.Cells("s_Province_ID").Value
                cboProvince.Value = ProvinceID
                If Not cboProvince.ActiveRow Is Nothing Then
                    cboNation.Value = cboProvince.ActiveRow.Cells("s_Nation_ID").Value
                End If
                ' Province and district are assigned again after the nation so that both combos
                ' end with the record's own values, whatever setting the nation did to them.
                cboProvince.Value = ProvinceID
                cboDistrict.Value = obj.s_DistrictID
            End If
        End If
        txtNote.Text = obj.s_Note
        txtContact_ID.Focus()
        txtContact_ID.SelectAll()
        ' Save-and-close is hidden once an existing record is loaded.
        btnSaveClose.Visible = False
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        ' clsLang.FormatLang takes an array of context menus, so the form's single menu is wrapped
        ' in a one-element array.
        Dim ct(0) As ContextMenuStrip
        ct(0) = Me.ctMenuObject
        clsLang.FormatLang(lang, ct, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub Security()

    End Sub
    ''' <summary>
    ''' Builds an MLS_Contacts from the controls; lookup ids are copied only when the combo has a
    ''' value, so unselected fields keep the object's defaults. The names of the selected type,
    ''' position, department, district, province and nation are copied too.
    ''' </summary>
    Private Function setInfo() As MLS_Contacts
        Dim obj As New MLS_Contacts

        obj.s_ID = txtSID.Text
        obj.s_Contact_ID = txtContact_ID.Text
        obj.s_Name = txtName.Text
        If cboType.Value IsNot Nothing Then
            obj.i_ContactType_ID = CDec(cboType.Value)
        End If
        If cboPosition.Value IsNot Nothing Then
            obj.i_Position_ID = CDec(cboPosition.Value)
        End If
        If cboDepartment.Value IsNot Nothing Then
            obj.i_Department_ID = CDec(cboDepartment.Value)
        End If
        obj.s_Phone2 = txtPhone1.Text
        obj.s_Phone2 = txtPhone2.Text
        obj.s_Fax = txtFax.Text
        obj.s_Email = txtEmail.Text
        obj.s_Address = txtAddress.Text
        If Not cboDistrict.Value Is Nothing Then
            obj.s_DistrictID = CStr(cboDistrict.Value)
        End If
        obj.s_Note = txtNote.Text
        obj.TypeName = cboType.Text
        obj.PositionName = cboPosition.Text
        obj.DepartmentName = cboDepartment.Text

        obj.DistrictName = cboDistrict.Text
        obj.ProvinceName = cboProvince.Text
        obj.NationName = cboNation.Text
        obj.s_ID = txtSID.Text
        obj.s_Contact_ID = txtContact_ID.Text.Trim
        obj.s_Name = txtName.Text
        obj.s_Phone1 = txtPhone1.Text
        obj.s_Phone2 = txtPhone2.Text

        obj.s_Address = txtAddress.Text
        obj.s_Note = txtNote.Text
        Return obj
    End Function
    ''' <summary>
    ''' Runs the checks in this order and stops at the first failure, focusing the field at fault:
    ''' the permission for the current action, a non-empty contact code, the duplicate check, then a
    ''' non-empty name.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim m_Per As MFuncRight
        m_Per = getPermitFunc(m_UIDLogin, 144)

        ' A new record (empty txtSID) needs m_Per.A; an existing one needs m_Per.U.
        If txtSID.Text = "" Then
            If m_Per.A = False Then
                ShowMsg("Người dùng không được cấp quyền thêm mới", "Thông báo")
                Return False
            End If
        Else
            If m_Per.U = False Then
                ShowMsg("Người dùng không được cấp quyền hiệu chỉnh", "Thông báo")
                Return False
            End If
        End If
        If txtContact_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã người liên hệ !", 895)
            txtContact_ID.Focus()
            Return False
        End If
        ' The duplicate check receives both the entered code and the current txtSID.
        If cls.CheckDulicate(txtContact_ID.Text, txtSID.Text) = True Then
            MessageBox.Show(TextMultiLang(m_Lang, "Mã người liên hệ đã tồn tại !", 896), m_MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtContact_ID.Focus()
            Return False
        End If


        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên người liên hệ !", 897)
            txtName.Focus()
            Return False
        End If


        ' A blank or non-numeric sort value does not fail validation; it is replaced, so "abc"
        ' becomes "0".
        If txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then
            txtIDSort.Text = "0"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Validates with CheckOK first, then builds the same contact object as setInfo and saves it
    ''' through cls.UPDATEDB; returns True only when that call reports success.
    ''' </summary>
    Private Function SAVE() As Boolean
        If CheckOK() = False Then
            Return False
        End If
        Dim obj As New MLS_Contacts
        obj.s_ID = txtSID.Text
        obj.s_Contact_ID = txtContact_ID.Text
        obj.s_Name = txtName.Text
        If cboType.Value IsNot Nothing Then
            obj.i_ContactType_ID = CDec(cboType.Value)
        End If
        If cboPosition.Value IsNot Nothing Then
            obj.i_Position_ID = CDec(cboPosition.Value)
        End If
        If cboDepartment.Value IsNot Nothing Then
            obj.i_Department_ID = CDec(cboDepartment.Value)
        End If
        obj.s_Phone1 = txtPhone1.Text
        obj.s_Phone2 = txtPhone2.Text
        obj.s_Fax = txtFax.Text
        obj.s_Email = txtEmail.Text
        obj.s_Address = txtAddress.Text

        If Not cboDistrict.Value Is Nothing Then
            obj.s_DistrictID = CStr(cboDistrict.Value)
        End If
        obj.s_Note = txtNote.Text
        obj.TypeName = cboType.Text
        obj.PositionName = cboPosition.Text
        obj.DepartmentName = cboDepartment.Text
        obj.DistrictName = cboDistrict.Text
        obj.ProvinceName = cboProvince.Text
        obj.NationName = cboNation.Text

        Dim Event_Name As String = ""
        ' The log text depends on whether this is an insert or an edit; language 1 uses inline
        ' text, other languages fetch the text by index from clsLang, and both append the contact
        ' code in quotes, so code C01 ends with " 'C01'".
        If obj.s_ID = "" Then
            If m_Lang = 1 Then
                Event_Name = "Thêm mới người liên hệ có mã '" & obj.s_Contact_ID & "'"
            Else
                Event_Name = clsLang.getLangEvent(m_Lang, 23) & " '" & obj.s_Contact_ID & "'"
            End If
        Else
            If m_Lang = 1 Then
                Event_Name = "Hiệu chỉnh người liên hệ có mã '" & obj.s_Contact_ID & "'"
            Else
                Event_Name = clsLang.getLangEvent(m_Lang, 24) & " '" & obj.s_Contact_ID & "'"
            End If
        End If
        If cls.UPDATEDB(obj) = True Then
            UpdateEvent(m_UIDLogin, Event_Name, TypeEvents.Edit, "", "")
            keySelect = obj.s_ID
            ' The caller's list is kept in step by removing any entry with the same s_ID and
            ' appending the saved object, so an edited contact moves to the end of the list.
            If arrOContact IsNot Nothing Then
                Dim i_index As Integer = getindexArrOContact(arrOContact, obj.s_ID)
                If i_index <> -1 Then arrOContact.RemoveAt(i_index)
                arrOContact.Add(obj)
            End If
            Return True
        Else

        End If

        Return False
    End Function
    ''' <summary>
    ''' Linear search by s_ID: for a list whose second item matches, it returns 1; with no match it
    ''' returns -1.
    ''' </summary>
    Private Function getindexArrOContact(ByVal Arr As IList(Of MLS_Contacts), ByVal s_Contact_ID As String) As Integer
        Dim i_Index As Integer = 0
        For Each item As MLS_Contacts In Arr
            If item.s_ID = s_Contact_ID Then
                Return i_Index
            End If
            i_Index += 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Builds a parenthesised, comma-separated list of the province combo's s_ID values for an IN
    ''' clause, doubling single quotes. IDs 01 and A'B give ('01','A''B'); with no rows the result
    ''' is ('-1').
    ''' </summary>
    Private Function getlistProvince() As String
        Dim StrCODE As String
        StrCODE = "("
        For i As Integer = 0 To cboProvince.Rows.Count - 1
            StrCODE = StrCODE & "'" & cboProvince.Rows(i).Cells("s_ID").Value.ToString.Replace("'", "''") & "',"
        Next
        If StrCODE <> "(" Then
            ' Drops the trailing comma left by the loop before closing the parenthesis.
            StrCODE = StrCODE.Substring(0, StrCODE.Length - 1) & ")"
        Else
            StrCODE = "('-1')"
        End If

        Return StrCODE
    End Function
#End Region

#Region "Grid/Group Obj"
    ''' <summary>
    ''' Overload of the list search for related-object rows, matching on s_Object_ID and returning
    ''' -1 when absent.
    ''' </summary>
    Private Function getindexArrOContact(ByVal Arr As IList(Of MPR_Object_Contact), ByVal s_Object_ID As String) As Integer
        Dim i_Index As Integer = 0
        For Each item As MPR_Object_Contact In Arr
            If item.s_Object_ID = s_Object_ID Then
                Return i_Index
            End If
            i_Index += 1
        Next
        Return -1
    End Function
#End Region

End Class
