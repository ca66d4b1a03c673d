''' <summary>
''' Lists saved records in cboList by date and note, and shows the rows of the selected record in
''' Grid; both come from the `b` object. When the selection changes, LoadDetail rebinds the grid.
''' Deleting or adding a record reloads the list, and LoadList then picks the first remaining row.
''' Any _errorRaise event from `b` is shown as a message box.
''' </summary>
Public Class frmChothangton

#Region " Properties "
    Private WithEvents b As New TorbeVia.BLL.B_Report()
#End Region
#Region " Events "
    ''' <summary>
    ''' Guard flag that lets Grid_InitializeLayout run its setup only once per form instance, even
    ''' though LoadDetail rebinds the grid on every selection.
    ''' </summary>
    Dim fGrid As Boolean = False
#End Region
#Region " Overide "
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ModMain.ShowMsg(messege, "Thông báo")
    End Sub
#End Region


    Private Sub frmChothangton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    Private Sub FormatLang()
        Dim ofrm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, CType(Nothing, TD.SandBar.ToolBar()))
        ofrm.Show()
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub


    Private Sub frmChothangton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadList()
        ' A language value of 1 keeps the designer captions. Any other value applies the clsLang
        ' translations.
        If m_Lang <> 1 Then
            Me.LoadLang()
        End If
        SetInfoTitle(Me, Me.UltraLabel1.Text)
    End Sub
    Private Sub LoadList()
        cboList.DisplayMember = "dtDate"
        cboList.ValueMember = "ID"
        ' The combo shows dtDate and yields ID as its value. Loading the detail for the first row
        ' is left to cboList_ValueChanged.
        cboList.DataSource = b.DanhsachChotso()
        If cboList.Rows.Count > 0 Then
            cboList.Rows(0).Activated = True
        Else
            ' With an empty list, the value is cleared and the detail for ID 0 is loaded, so the
            ' grid does not keep rows from a record that is gone.
            cboList.Value = Nothing
            LoadDetail(0)
        End If
    End Sub
    Private Sub LoadDetail(ByVal ID As Integer)
        Me.Grid.DataSource = b.ChitietChotso(ID)
    End Sub

    Private Sub cboList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboList.InitializeLayout
        Dim i As Integer
        ' Every column is hidden first, then only dtDate and Note are shown again, so any extra
        ' column in the data stays hidden.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("dtDate").Format = "dd/MM/yyyy"
        e.Layout.Bands(0).Columns("dtDate").Hidden = False
        e.Layout.Bands(0).Columns("dtDate").Header.Caption = clsLang.getLang(m_Lang, 673)

        e.Layout.Bands(0).Columns("Note").Hidden = False
        e.Layout.Bands(0).Columns("Note").Header.Caption = clsLang.getLang(m_Lang, 417)
    End Sub
    Private Sub cboList_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboList.ValueChanged
        If cboList.Value Is Nothing Then
            LoadDetail(0)
        Else
            ' The Object value is converted implicitly to the Integer ID parameter.
            LoadDetail(cboList.Value)
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If Me.fGrid Then Exit Sub
        Me.fGrid = True
        ' Hidden các cột không sử dụng
        e.Layout.Bands(0).Columns("Product_ID").Hidden = True
        e.Layout.Bands(0).Columns("Store_ID").Hidden = True
        e.Layout.Bands(0).Columns("Master_ID").Hidden = True

        ' Saved per-form grid formatting is applied after the key columns are hidden.
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)


    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim ofrm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            ofrm.ShowDialog()
        End If
    End Sub

    Private Sub bntDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntDel.Click
        Dim msg As String
        If Me.cboList.Value Is Nothing Then
            Exit Sub
        End If
        msg = clsLang.getLang(m_Lang, 1627) + " '" + Me.cboList.Text + "'?"
        ' Both No and Cancel abort the delete.
        If ShowMsgYesNoCancel(msg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        ' The list is reloaded only when the delete returns True.
        If b.XoaChotso(cboList.Value) Then
            Me.LoadList()
        End If

    End Sub

    Private Sub bntAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntAdd.Click
        Dim ofrm As New frmNewChotsoton()
        ' The list is reloaded only when ShowForm returns True.
        If ofrm.ShowForm Then
            LoadList()
        End If
    End Sub
End Class
