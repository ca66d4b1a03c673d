' Handles link-label and toolbar clicks on the purchase import form. Most handlers open a child
' dialog for employees, payment terms or products, then refresh the matching combo box or product
' list from the string the dialog returns. A non-empty string is taken as the id to select; an
' empty one means nothing to select. The product view, image and photo actions read the id from
' the product grid's active row and stop silently when there is none. Viewing or adding products
' first checks the login's rights for function 10.
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Model
Imports System.Data
Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

#Region "Enum"
    Public Enum LoadModes
        LoadNew = 0
        LoadEdit = 1
        LoadCopyPurchaseImport = 2
    End Enum
    Public Enum EmptyList
        EviewListEmpty = 0
        EviewFull = 1
    End Enum
#End Region

#Region "Private members"
    Private components As System.ComponentModel.IContainer
    Public loadMode As LoadModes
    ''' <summary>
    ''' Win32 keybd_event import, which injects a synthetic key press or release into the input
    ''' stream.
    ''' </summary>
    Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
#End Region

#Region "Load Data"

#Region "Hàm gọi m.o click trên form"
    Private Sub LinkEmployee_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim FrmEmployee As New FrmEmployee
        Dim s As String = FrmEmployee.ShowDialog(True, False)
        ' The employee combo is refilled only when the dialog hands back a non-empty id.
        If s <> "" Then FillEmployee(cboEmployee, s)
    End Sub

    Private Sub LinkPaymentTerm_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaymentTerm.LinkClicked
        Dim frmNew As New FrmPaymentTerm
        Dim s As String = frmNew.ShowDialog(True)
        If s <> "" Then
            ' Single quotes are doubled so an id with an apostrophe stays a valid filter literal,
            ' e.g. O'Neil becomes s_ID='O''Neil'.
            Dim rows() As DataRow = CType(cboPaymentTerm.DataSource, DataTable).Select("s_ID='" & s.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                ' The list is reloaded only when the id is missing, so a term just created in the
                ' child dialog exists in the source before Value is set.
                cboPaymentTerm.DataSource = b.getListPaymentTerm
            End If
            cboPaymentTerm.Value = s
        Else
            'Khi tạo mới ở màn hình con
            cboPaymentTerm.DataSource = b.getListPaymentTerm
        End If
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        ' The empty Then branch passes only when a row is active and its index is not -1;
        ' otherwise the handler exits.
        If Not GridProduct.ActiveRow Is Nothing AndAlso GridProduct.ActiveRow.Index <> -1 Then
        Else
            Exit Sub
        End If
        ' Reading a product requires the R flag of function 10; adding, below, requires the A flag
        ' of the same function.
        Dim mQ As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mQ.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        With Me.GridProduct.ActiveRow
            Dim FormProduct As New FrmNewProduct
            FormProduct.LoadInfo(CStr(.Cells("s_ID").Value))
            ' The product opens read-only: save-and-close is hidden and save disabled until the
            ' user presses edit.
            FormProduct.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            FormProduct.tbManager.Tools("btnSave").SharedProps.Enabled = False
            FormProduct.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim s As String = FormProduct.ShowDialog(True)
            ' The product list is reloaded only if the dialog reports a change through a non-empty
            ' result.
            If s <> "" Then LoadProduct()
        End With
    End Sub

    Private Sub T_AddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddNew.Click
        Dim mQ As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mQ.A = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim FormProduct As New FrmNewProduct
        Dim s As String = FormProduct.ShowDialog(False)

        If s <> "" Then LoadProduct()
    End Sub

    Private Sub dtpCreateDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCreateDate.ValueChanged
        ' Only the date parts are compared, so a time-only change does not regenerate the number;
        ' dtValueOLD is updated before getNumberID runs.
        If Format(dtValueOLD, "dd/MM/yyyy") <> Format(dtpCreateDate.Value, "dd/MM/yyyy") Then
            dtValueOLD = dtpCreateDate.Value
            getNumberID()
        End If
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub

    Private Sub ChangeLayOutFilter()
        txtFind2.Visible = Ch2.Checked
        If Ch2.Checked = False Then
            ' With the second filter box hidden, the first fills the space; when it is shown, the
            ' first docks left to make room.
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub

    Private Sub txtPhone_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        ' Enter with non-empty text looks the object up by phone; no match or an empty id leaves
        ' the selection unchanged.
        If e.KeyCode = Keys.Enter AndAlso txtPhone.Text <> "" Then
            Dim mLS_Objects As MLS_Objects
            mLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
            If Not mLS_Objects Is Nothing AndAlso mLS_Objects.s_ID <> "" Then
                SelectObject(mLS_Objects.s_ID)
            End If
        End If
    End Sub

    Private Sub T_ViewImage_Click(sender As Object, e As EventArgs) Handles T_ViewImage.Click
        If Not GridProduct.ActiveRow Is Nothing AndAlso GridProduct.ActiveRow.Index <> -1 Then
        Else
            Exit Sub
        End If
        With Me.GridProduct.ActiveRow
            Dim sIDProduct As String = .Cells("s_ID").Value.ToString
            Dim frm As New frmProductPhoto
            frm.ShowForm(sIDProduct)
        End With
    End Sub

    Private Sub T_AddImage_Click(sender As Object, e As EventArgs) Handles T_AddImage.Click
        If Not GridProduct.ActiveRow Is Nothing AndAlso GridProduct.ActiveRow.Index <> -1 Then
        Else
            Exit Sub
        End If
        With Me.GridProduct.ActiveRow
            Dim sIDProduct As String = .Cells("s_ID").Value.ToString
            ' The confirmation appears only when AddImageProduct returns True.
            If ModMain.AddImageProduct(sIDProduct) Then ModMain.ShowMsgInfo("Done", "Thông báo")
        End With
    End Sub

#End Region

#End Region

End Class
