' Lets the user define which materials make up a product and how much of each, then returns that
' list to the caller or saves it through BProduct. On load the form fills a group filter combo and
' a material grid, and drops the product itself from that grid; ShowForm(ProID) then loads the
' saved composition into the second grid. Rows move between the two grids through AddMaterial and
' RemoveMaterial, which cap the chosen list at the component count typed in txtNumpro. On save,
' CheckOK requires exactly that many rows, each with a positive quantity, before the list is
' written back.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Shared


Public Class FrmMakePro
    ''' <summary>
    ''' Business object that reads the material list and the product's saved composition, and writes
    ''' the update.
    ''' </summary>
    Private WithEvents clsp As New BProduct
    Dim clsgroup As New BProductGroup

    ''' <summary>
    ''' ID of the product being composed. It is excluded from the material grid and stamped as
    ''' s_Product_ID on every saved row; an empty value blocks the database save.
    ''' </summary>
    Dim SID As String = ""
    ''' <summary>
    ''' Holds the loaded product. Setinfo copies the two counts and SID into it before it is
    ''' returned or saved.
    ''' </summary>
    Dim mInfo As New MProduct

    Dim fselect As Boolean = False

    ''' <summary>
    ''' Set only after a successful UpdateMakeProduct, so closing any other way yields False.
    ''' </summary>
    Dim fSAVE As Boolean = False

    ''' <summary>
    ''' Product to load during Load. Empty means the caller supplied the data through the other
    ''' constructor and ShowForm overload.
    ''' </summary>
    Dim _ProID As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pre-fills the header boxes for a product the caller already holds. ID becomes SID, so this
    ''' product is kept out of the material list.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Code As String, ByVal Name As String, ByVal Unit As String, ByVal slgMau As Double, ByVal slgTp As Double)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SID = ID
        txtProductID.Text = Code
        txtName.Text = Name
        txtunit.Text = Unit
        txtslmau.Text = slgMau
        txtNumpro.Text = slgTp
    End Sub

    ''' <summary>
    ''' Binds the caller's composition list to the chosen grid, shows the form modally, then reads
    ''' the two counts back through Setinfo. The returned data source is the same list the grid
    ''' edited, and it is returned however the form was closed.
    ''' </summary>
    Public Function ShowForm(ByVal arr As IList(Of MPR_MakeProduct), ByVal fse As Boolean, ByRef slmau As Double, ByRef sotp As Double) As IList(Of MPR_MakeProduct)
        fselect = fse
        GridChooseMaterial.DataSource = arr
        Me.ShowDialog()
        Setinfo()
        slmau = mInfo.f_TemplNum
        sotp = mInfo.f_NumEndPro
        Return GridChooseMaterial.DataSource
    End Function

    ''' <summary>
    ''' Loads the product by ID and saves through BProduct. The result is True only once the update
    ''' in btnSave has succeeded.
    ''' </summary>
    Public Function ShowForm(ByVal ProID As String) As Boolean
        _ProID = ProID
        Me.ShowDialog()
        Return fSAVE
    End Function

#Region "Code da ngn ng"
    Private Sub FrmMakePro_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Esc closes the form, F2 triggers Save, and Ctrl+L opens the form's language editor.
    ''' </summary>
    Private Sub FrmMakePro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.F2 Then
            btnSave.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    Private Sub FrmMakePro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If

        SetInfoTitle(Me, "")

        cboGroupPro.DisplayMember = "s_Name"
        cboGroupPro.ValueMember = "s_ID"
        cboGroupPro.DataSource = clsgroup.getListProduct
        ' FilterGroup treats "0" as no filter, so the material list starts unfiltered.
        cboGroupPro.Value = "0"

        Dim dtk As DataTable = clsp.getListIsMaterial()
        ' Removes the product itself so it can't be chosen as its own material; quotes are doubled
        ' for DataTable filter syntax. The match uses the SID given to the constructor, because
        ' Loadinfo runs only after this step.
        Dim mrkp As DataRow() = dtk.Select("s_ID='" & SID.Replace("'", "''") & "'")
        If mrkp.Length > 0 Then dtk.Rows.Remove(mrkp(0))

        GridMaterial.DataSource = dtk
        If _ProID <> "" Then
            Loadinfo(_ProID)
        End If

        ' When no list was passed in and nothing was loaded, an empty List is bound so AddMaterial
        ' and CheckChoose have a list to work on.
        If GridChooseMaterial.DataSource Is Nothing Then
            GridChooseMaterial.DataSource = New List(Of MPR_MakeProduct)
            GridChooseMaterial.Rows.Refresh(RefreshRow.FireInitializeRow)
        End If
    End Sub
#End Region

#Region "Phng th"
    ''' <summary>
    ''' Filters the material grid through its DataTable's DefaultView by product group. Nothing or
    ''' an empty value leaves the current filter untouched, and "0" clears it. Any other value keeps
    ''' only matching rows: group "G1" gives s_ProductGroupID ='G1'.
    ''' </summary>
    Private Sub FilterGroup()
        If cboGroupPro.Value Is Nothing Then
            Exit Sub
        End If
        If cboGroupPro.Value = "" Then
            Exit Sub
        End If

        Dim dt As DataTable = GridMaterial.DataSource
        If dt Is Nothing Then
            Exit Sub
        End If

        Dim Where As String = ""
        If cboGroupPro.Value <> "0" Then
            Where = "s_ProductGroupID ='" & cboGroupPro.Value.ToString.Replace("'", "''") & "'"
        End If

        dt.DefaultView.RowFilter = Where
    End Sub

    ''' <summary>
    ''' Copies each selected material row into the chosen list as a new item with quantity 1 and a
    ''' blank note. The material's S_ID is kept in s_Product_ID_1, which serves as the duplicate
    ''' key. The chosen list may never exceed the component count in txtNumpro; that text is
    ''' converted to a number for each comparison.
    ''' </summary>
    Private Sub AddMaterial()
        Dim dt As DataTable = GridMaterial.DataSource
        Dim arr As IList(Of MPR_MakeProduct) = GridChooseMaterial.DataSource
        Dim nr As New MPR_MakeProduct
        Dim rowT As UltraGridRow = GridMaterial.ActiveRow
        If rowT Is Nothing Then Exit Sub
        If rowT.Index = -1 Then Exit Sub

        For j = 0 To GridMaterial.Selected.Rows.Count - 1
            ' A selection larger than the component count is rejected before anything is added.
            If GridMaterial.Selected.Rows.Count > txtNumpro.Text Then
                ShowMsgMultiLang("Số lượng nguyên liệu nhiều hơn số thành phần !", 1201)
                Exit Sub
            End If

            rowT = GridMaterial.Selected.Rows(j)
            If CheckChoose(rowT.Cells("S_ID").Value) = False Then
                ' For a duplicate, No stops the whole add and Yes skips only this row.
                If GridMaterial.Selected.Rows.Count - 1 > j Then
                    If ShowMsgMultiLangYesNo("Nguyên liệu: [" & rowT.Cells("s_Name").Value & "] đã được chọn! Tiếp tục hay dừng lại ? ", 1203) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                    Continue For
                Else
                    If ShowMsgMultiLangYesNo("Nguyên liệu: [" & rowT.Cells("s_Name").Value & "] đã được chọn! Tiếp tục hay dừng lại ? ", 1203) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                    Continue For
                End If
            End If
            nr = New MPR_MakeProduct
            nr.s_Product_ID_1 = rowT.Cells("S_ID").Value
            nr.s_NameProductID = rowT.Cells("s_Product_ID").Value
            nr.s_Name = rowT.Cells("s_Name").Value
            nr.f_Qty = 1
            nr.s_Note = ""
            arr.Add(nr)
            ' Catches a selection that fits on its own while the rows already chosen leave too
            ' little room. With a count of 3, 2 chosen and 2 selected, the first is added (3), the
            ' second makes 4, so it is removed and the loop stops.
            If arr.Count > txtNumpro.Text Then
                ShowMsgMultiLang("Số lượng nguyên liệu nhiều hơn số thành phần !", 1201)
                arr.RemoveAt(arr.Count - 1)
                Exit For
            End If
        Next
        ' The list raises no change notifications, so the grid is unbound and rebound to show the
        ' new rows.
        GridChooseMaterial.DataSource = Nothing
        GridChooseMaterial.DataSource = arr
    End Sub

    ''' <summary>
    ''' Deletes every selected row of the chosen grid without a prompt. Each pass takes
    ''' Selected.Rows(0) because each delete shrinks the selection. The j-1 and j+1 cancel out, and
    ''' the loop ends as soon as nothing is left selected.
    ''' </summary>
    Private Sub RemoveMaterial()
        Dim arr As IList(Of MPR_MakeProduct) = GridChooseMaterial.DataSource

        Dim nr As New MPR_MakeProduct
        Dim rowT As UltraGridRow = GridChooseMaterial.ActiveRow
        If rowT Is Nothing Then Exit Sub
        If rowT.Index = -1 Then Exit Sub

        For j = 0 To GridChooseMaterial.Selected.Rows.Count - 1
            rowT = GridChooseMaterial.Selected.Rows(0)
            rowT.Delete(False)
            j = j - 1
            If GridChooseMaterial.Selected.Rows.Count = 0 Then Exit Sub
            j = j + 1
        Next
    End Sub

    ''' <summary>
    ''' Reads the product with its composition, fills the header boxes and binds ArrMakeProduct to
    ''' the chosen grid. SID is replaced with the stored ID, so the save writes to this product.
    ''' </summary>
    Private Sub Loadinfo(ByVal ID As String)
        mInfo = clsp.getInfo(ID, True)
        txtProductID.Text = mInfo.s_Product_ID
        txtName.Text = mInfo.s_Name
        txtunit.Text = mInfo.s_Unit
        txtslmau.Text = mInfo.f_TemplNum
        txtNumpro.Text = mInfo.f_NumEndPro
        SID = mInfo.s_ID
        GridChooseMaterial.DataSource = mInfo.ArrMakeProduct
    End Sub

    ''' <summary>
    ''' Empty boxes count as 0. Otherwise CInt converts the text, rounding to the nearest integer
    ''' and throwing if the text is not numeric.
    ''' </summary>
    Private Sub Setinfo()
        If txtNumpro.Text = "" Then
            txtNumpro.Text = 0
        End If
        If txtslmau.Text = "" Then
            txtslmau.Text = 0
        End If
        mInfo.f_TemplNum = CInt(txtslmau.Text)
        mInfo.f_NumEndPro = CInt(txtNumpro.Text)
        mInfo.s_ID = SID
    End Sub

    ''' <summary>
    ''' Returns False when the material ID is already in the chosen list and True when it is not,
    ''' the reverse of "is chosen".
    ''' </summary>
    Private Function CheckChoose(ByVal ID As String) As Boolean
        Dim arr As IList(Of MPR_MakeProduct) = GridChooseMaterial.DataSource
        For k = 0 To arr.Count - 1
            If arr(k).s_Product_ID_1 = ID Then
                Return False
            End If
        Next
        Return True
    End Function

#End Region

#Region "nh dng ngn ng theo yu cu"

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

#End Region

#Region "Cc s kin ca grid v combo"

    ''' <summary>
    ''' Shows only the name and group code columns in the group drop-down. The guard skips any
    ''' layout pass that runs before a source is bound.
    ''' </summary>
    Private Sub cboGroupPro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupPro.InitializeLayout
        If cboGroupPro.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    ''' <summary>
    ''' Enter with text that matches no list item shows a warning and marks the key handled. A valid
    ''' entry moves focus to the material grid.
    ''' </summary>
    Private Sub cboGroupPro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroupPro.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboGroupPro.IsItemInList = False Then
                ShowMsgMultiLang("Nhóm hàng không thuộc trong danh sách.", 971)
                e.Handled = True
            Else
                GridMaterial.Focus()
            End If
        End If
    End Sub
    Private Sub cboGroupPro_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupPro.ValueChanged
        FilterGroup()
    End Sub

    ''' <summary>
    ''' Turned off while Change writes cells, so the AfterCellUpdate that each write raises does not
    ''' call Change again.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Replaces null quantities in every chosen row with 0 so CheckOK and the save read a number.
    ''' </summary>
    Private Sub Change()
        f_CellUpdate = False
        Dim rowEnumerator As RowEnumerator = GridChooseMaterial.Rows.GetEnumerator()
        While rowEnumerator.MoveNext()
            Dim rowT As UltraGridRow = rowEnumerator.Current
            rowT.Cells("f_Qty").Value = IsNull(rowT.Cells("f_Qty").Value, 0)

        End While
        f_CellUpdate = True
    End Sub

    Private Sub GridMaterial_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaterial.DoubleClick
        AddMaterial()
    End Sub

    ''' <summary>
    ''' Shows only the material code and name, with the code first at 80 wide.
    ''' </summary>
    Private Sub GridMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridMaterial.InitializeLayout
        If GridMaterial.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim stt As Integer = 0

        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 80
        stt = stt + 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridMaterial.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridMaterial, m_Lang)
    End Sub

    ''' <summary>
    ''' Commits the active row, then normalises null quantities. The flag check keeps Change's own
    ''' writes from re-entering here.
    ''' </summary>
    Private Sub GridChooseMaterial_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridChooseMaterial.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        If Grid.ActiveRow IsNot Nothing Then
            Grid.ActiveRow.Update()
        End If
        Change()
    End Sub

    ''' <summary>
    ''' Resets a quantity cell to 0 as soon as its text stops being numeric, e.g. after typing "a"
    ''' or clearing it.
    ''' </summary>
    Private Sub GridChooseMaterial_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridChooseMaterial.CellChange
        Dim row As UltraGridRow = GridChooseMaterial.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub

        Dim key As String = GridChooseMaterial.ActiveCell.Column.Key
        If key = "f_Qty" Then
            If Not IsNumeric(e.Cell.Text) Then
                e.Cell.Value = 0
            End If
        End If
    End Sub

    Private Sub GridChooseMaterial_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridChooseMaterial.DoubleClick
        RemoveMaterial()
    End Sub
    ''' <summary>
    ''' Shows code, name, quantity and note in that order. Quantity and note are the only columns
    ''' given edit-on-click and the MistyRose fill.
    ''' </summary>
    Private Sub GridChooseMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridChooseMaterial.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim stt As Integer = 0

        e.Layout.Bands(0).Columns("s_NameProductID").Hidden = False
        e.Layout.Bands(0).Columns("s_NameProductID").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("s_NameProductID").Header.Caption = "Mã nguyên liệu"
        e.Layout.Bands(0).Columns("s_NameProductID").Width = 100
        e.Layout.Bands(0).Columns("s_NameProductID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        stt = stt + 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên nguyên liệu"
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        stt = stt + 1

        e.Layout.Bands(0).Columns("f_Qty").Hidden = False
        e.Layout.Bands(0).Columns("f_Qty").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("f_Qty").Header.Caption = "Số lượng"
        e.Layout.Bands(0).Columns("f_Qty").Width = 100
        e.Layout.Bands(0).Columns("f_Qty").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("f_Qty").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Qty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("f_Qty").CellAppearance.BackColor = Color.MistyRose
        stt = stt + 1

        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = stt
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = Color.MistyRose


        GridChooseMaterial.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridChooseMaterial.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridChooseMaterial.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridChooseMaterial, m_Lang)
    End Sub

#End Region

    Private Sub btnchoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchoose.Click
        AddMaterial()
    End Sub

    Private Sub btnNochoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNochoose.Click
        RemoveMaterial()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates in order: sample count above 0, component count above 0, chosen rows exactly equal
    ''' to the component count, then every quantity above 0. The first failure shows its message and
    ''' returns False; a component count of 3 with 2 rows fails with the "fewer" message.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim k As Integer = 0
        If (Not IsNumber(txtslmau.Text)) OrElse CInt(txtslmau.Text) <= 0 Then
            ShowMsgMultiLang("Số lượng mẫu không hợp lệ", 1204)
            txtslmau.Focus()
            Return False
        End If
        If (Not IsNumber(txtNumpro.Text)) OrElse CInt(txtNumpro.Text) <= 0 Then
            ShowMsgMultiLang("Số thành phần không hợp lệ", 1204)
            txtNumpro.Focus()
            Return False
        End If

        ' Rows.Count is compared with the text converted to a number, so "3" compares as 3.
        If GridChooseMaterial.Rows.Count > txtNumpro.Text Then
            ShowMsgMultiLang("Số lượng nguyên liệu nhiều hơn số thành phần !", 1201)
            txtNumpro.Focus()
            Return False
        End If

        If GridChooseMaterial.Rows.Count < txtNumpro.Text Then
            ShowMsgMultiLang("Số lượng nguyên liệu ít hơn số thành phần !", 1207)
            txtNumpro.Focus()
            Return False
        End If

        For i As Integer = 0 To GridChooseMaterial.Rows.Count - 1
            If GridChooseMaterial.Rows(i).Cells("f_Qty").Value <= 0 Then
                ShowMsgMultiLang("Số lượng nguyên liệu dòng: " & (i + 1).ToString & " không hợp lệ", 1209)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' UpdateData first pushes any open cell edit into the list so CheckOK sees it. Each grid row
    ''' is then copied into a new item tied to SID as the parent product.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        GridChooseMaterial.UpdateData()
        If CheckOK() = False Then Exit Sub
        Dim ArrMakeUP As New List(Of MPR_MakeProduct)
        Dim rowT As UltraGridRow = GridChooseMaterial.ActiveRow
        For j = 0 To GridChooseMaterial.Rows.Count - 1
            Dim itemDetail As New MPR_MakeProduct
            itemDetail.s_Product_ID = SID
            itemDetail.s_NameProductID = GridChooseMaterial.Rows(j).Cells("s_NameProductID").Value.ToString
            itemDetail.s_Name = GridChooseMaterial.Rows(j).Cells("s_Name").Value.ToString
            itemDetail.s_Product_ID_1 = GridChooseMaterial.Rows(j).Cells("s_Product_ID_1").Value
            itemDetail.f_Qty = GridChooseMaterial.Rows(j).Cells("f_Qty").Value
            itemDetail.s_Note = GridChooseMaterial.Rows(j).Cells("s_Note").Value
            ArrMakeUP.Add(itemDetail)
        Next

        'Prepare before save to database
        If SID <> "" Then
            Setinfo()
            mInfo.ArrMakeProduct = ArrMakeUP
            If clsp.UpdateMakeProduct(mInfo) Then
                UpdateEvent(m_UIDLogin, "Cập nhật cấu tạo thành phẩm cho hàng hóa có mã '" & mInfo.s_Product_ID & "'", 11, "", "")
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                fSAVE = True
                Me.Close()
            End If
        End If
        ' Closes in every case, so a failed update or an empty SID also ends the dialog with fSAVE
        ' still False.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter is passed through. Other keys go to clsu.UltraTextBox_KeyPress, and if KeyAscii comes
    ''' back as 0 the key is discarded.
    ''' </summary>
    Private Sub txtslmau_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtslmau.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtslmau)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' After the value is reformatted with m_strFormatCur, a 0 or empty value is replaced with 1,
    ''' so the box never rests at zero.
    ''' </summary>
    Private Sub txtslmau_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtslmau.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtslmau)
        If txtslmau.Text = "0" Or txtslmau.Text = "" Then txtslmau.Text = 1
    End Sub
    ''' <summary>
    ''' Same key filtering as the sample count box, with Enter passed through.
    ''' </summary>
    Private Sub txtNumpro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumpro.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtNumpro)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the component count: 0 or empty becomes 1, so AddMaterial's cap is at least 1.
    ''' </summary>
    Private Sub txtNumpro_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumpro.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtNumpro)
        If txtNumpro.Text = "0" Or txtNumpro.Text = "" Then txtNumpro.Text = 1
    End Sub

End Class
