' Runs the row-level actions of the product list form: delete, edit, copy, read-only view,
' printing, bulk image import, product-code changes from Excel, and starting purchase orders or
' stock imports from selected rows. Most actions read the grid's active row, skip it when it is
' missing, has index -1 or is a group-by row, then pass its s_ID cell to cls or to another form,
' and call LoadList to refresh afterwards. The right-click handler sets context-menu items from
' the f_Sec permission flags and from whether the clicked point is a data row, and activates that
' row so the chosen menu action works on it. Layout formatting of each grid runs only once,
' guarded by the fGird and fGridMaterial flags. When fEndProduct is set, each selection change
' fills GridMaterial with cls.getListMakeProduct for the active product.
Imports System.IO
Imports TorbeVia.Model
Imports TorbeVia.DALC
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Partial Public Class FrmProduct
    Inherits System.Windows.Forms.Form

#Region "Private Methods"
    ''' <summary>
    ''' Deletes every selected row when more than one is selected, otherwise the active row. Each
    ''' row must pass cls.CheckDel before cls.DELETEDB is called. Each successful delete is logged
    ''' through UpdateEvent with the product code and ID.
    ''' </summary>
    Sub DEL()
        Dim r As UltraGridRow = grid.ActiveRow
        If r Is Nothing Then Exit Sub
        ' Edit and CopyInfo start with the same three guards. Failing any of them ends the action
        ' without a message.
        If r.Index = -1 Then Exit Sub
        If r.IsGroupByRow Then Exit Sub
        Dim UID As String = ""
        Dim fNumber As String = ""
        Dim fName As String = ""
        Try
            ' Several rows get one confirmation that shows the count. For example, 3 selected rows
            ' builds m_PathDelFirst & "3" & m_PathDelLast.
            If Grid.Selected.Rows.Count > 1 Then
                Dim sMsg As String = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(sMsg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    UID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    fNumber = Grid.Selected.Rows(i).Cells("s_Product_ID").Value
                    fName = Grid.Selected.Rows(i).Cells("s_Name").Value
                    ' A failed relation check or delete ends the loop after a refresh, so the rows
                    ' handled earlier in the loop have already been passed to DELETEDB.
                    If Not cls.CheckDel(UID) Then
                        ShowMsg(m_DataRelation, m_MsgCaption)
                        LoadList("")
                        Exit Sub
                    End If
                    If Not cls.DELETEDB(UID) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        LoadList("")
                        Exit Sub
                    End If
                    'Add Events
                    UpdateEvent(m_UIDLogin, "Xóa hàng hóa có mã '" & fNumber & "'(" & UID & ")", TypeEvents.Deleted, "", "")
                Next
            Else
                UID = r.Cells("s_ID").Value
                fNumber = r.Cells("s_Product_ID").Value
                fName = r.Cells("s_Name").Value
                ' The relation check runs before the confirmation prompt, so the user is never
                ' asked to confirm a delete that CheckDel refuses.
                If Not cls.CheckDel(UID) Then
                    ShowMsg(m_DataRelation, m_MsgCaption)
                    Exit Sub
                End If
                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                If Not cls.DELETEDB(UID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
                UpdateEvent(m_UIDLogin, "Xóa hàng hóa có mã '" & fNumber & "'(" & UID & ")", TypeEvents.Deleted, "", "")
            End If
            LoadList("")
        Catch ex As Exception
            ' Any exception is shown as a plain message box, and in that case the list is not
            ' reloaded.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' In select mode (fSelect) this does not open an editor. It stores the active row's s_ID in
    ''' sSelect and closes the form. Before that, when m_isSendHQ is set and m_Upload2HQ is not,
    ''' editing is refused.
    ''' </summary>
    Private Sub Edit()
        If m_isSendHQ Then
            If Not m_Upload2HQ Then
                ShowMsgMultiLang("Không cho phép hiệu chỉnh hàng hóa ở chi nhánh!", 982)
                Exit Sub
            End If
        End If
        Dim r As UltraGridRow = grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        If r.IsGroupByRow Then Exit Sub
        If fSelect Then
            sSelect = r.Cells("s_ID").Value
            Me.Close()
            Exit Sub
        End If
        Dim oFrmNewProduct As New FrmNewProduct
        oFrmNewProduct.LoadInfo(r.Cells("s_ID").Value)
        ' This ShowDialog overload returns a string. A non-empty result is passed to LoadList, and
        ' an empty one leaves the list untouched.
        Dim s As String = oFrmNewProduct.ShowDialog(True)
        If s <> "" Then LoadList(s)
    End Sub
    ''' <summary>
    ''' Works like Edit, but IsCopy is set before LoadInfo so the flag is already in place while the
    ''' record loads. There is no select-mode or branch check here.
    ''' </summary>
    Private Sub CopyInfo()
        Dim r As UltraGridRow = grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        If r.IsGroupByRow Then Exit Sub
        Dim oFrmNewProduct As New FrmNewProduct
        oFrmNewProduct.IsCopy = True
        oFrmNewProduct.LoadInfo(r.Cells("s_ID").Value)
        Dim s As String = oFrmNewProduct.ShowDialog(True)
        If s <> "" Then LoadList(s)
    End Sub
    Private Sub ViewReport()
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsRpt As New ClsReport
        Try
            ' The report file is loaded from Reports\DanhMuc under the application startup folder.
            rpt = clsRpt.InitReport((Application.StartupPath & "\Reports\DanhMuc\rptHangHoa.rpt"), True)
            ' Combo index 0 means no group filter, so the report lists all groups.
            If cboGroup.SelectedIndex <> 0 Then
                Dim sGroup As String = ""
                sGroup = cboGroup.Value
                ' Double quotes in the group ID are doubled so it stays one string literal in the
                ' Crystal formula. For example, a group A"B becomes "A""B".
                rpt.RecordSelectionFormula = "{LS_Products.s_ProductGroupID}=""" & Replace(sGroup, """", """""") & """"
            End If
            clsRpt.SetParameter(rpt, m_CompanyName, m_CompanyAddress)
            Dim FRptF As New FrmReport
            FRptF.rpt.ReportSource = rpt
            FRptF.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike ViewReport, this applies no record filter. It first calls cls.rptInMau2 with the
    ''' login ID and the group value, using "-1" when the combo has no value, and stops with a
    ''' message if that returns False. The report parameters are the login ID and the currency
    ''' format.
    ''' </summary>
    Private Sub ViewReport2()
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsRpt As New ClsReport
        Try
            rpt = clsRpt.InitReport((Application.StartupPath & "\Reports\DanhMuc\rptHangHoa2.rpt"), True)
            Dim s_ProductID As String = "-1"
            If Not cboGroup.Value Is Nothing Then s_ProductID = cboGroup.Value
            If Not cls.rptInMau2(m_UIDLogin, s_ProductID) Then
                ShowMsg("Lỗi đọc dữ liệu!", "Thông báo")
                Exit Sub
            End If
            clsRpt.SetParameter(rpt, m_UIDLogin, mbc.i_FormatCur)
            Dim FRptF As New FrmReport
            FRptF.rpt.ReportSource = rpt
            FRptF.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the language to the menu, toolbar and form, then sets combo texts by fixed position.
    ''' cboView needs at least two items and cboStatus at least three, in this order.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        cboView.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 1484)
        cboView.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 1485)
        cboStatus.ValueList.ValueListItems(0).DisplayText = m_SelectAll
        cboStatus.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 556)
        cboStatus.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 557)
    End Sub
    ''' <summary>
    ''' Opens the language-format editor without blocking, over the same controls that LoadLang
    ''' formats.
    ''' </summary>
    Private Sub FormatLang()
        Dim [oF] As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, _
                                          New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        [oF].Show()
    End Sub

#End Region

#Region "Contole Events"

    ''' <summary>
    ''' Adds an image for the active product through AddImageProduct. The list is reloaded only when
    ''' that call returns True.
    ''' </summary>
    Private Sub T_AddIMG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddIMG.Click
        Dim r As UltraGridRow = grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim sProductID As String = r.Cells("s_ID").Value.ToString
        If AddImageProduct(sProductID) Then
            LoadList("")
        End If
    End Sub
    ''' <summary>
    ''' Imports images in bulk from one folder. Directory.GetFiles without options lists only the
    ''' top-level files. Each image file whose name matches a s_Product_ID in cls.getListCode is
    ''' read whole and saved with a new GUID against that product's s_ID.
    ''' </summary>
    Private Sub UpdateImage()
        Dim oFolder As New Windows.Forms.FolderBrowserDialog
        If oFolder.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim directoryPath As String = oFolder.SelectedPath
        If directoryPath Is Nothing OrElse directoryPath = "" Then Exit Sub
        Dim dtProducts As DataTable = cls.getListCode
        Dim strDirectory As String
        Dim strFiles() As String
        Dim strFileExtension As String
        Dim strFileName As String
        strFiles = Directory.GetFiles(directoryPath)
        Dim iNumPro As Integer = 0
        Dim oFile As FileStream
        Dim bImg() As Byte
        Dim iMode As Boolean
        Dim sProductsID As DataRow()
        iMode = False
        ' Answering Yes sets iMode to True, meaning add new images. Any other answer leaves update
        ' mode. iMode is passed unchanged to cls.UpdateImage.
        If ShowMsgYesNo("Bạn muốn thêm mới hình ảnh chọn YES" & vbCrLf & "Cập nhật hình ảnh chọn NO", "Thông báo") = Windows.Forms.DialogResult.Yes Then
            iMode = True
        End If
        For Each strDirectory In strFiles
            Dim sFileName As String = System.IO.Path.GetFileName(strDirectory)
            If sFileName <> "" Then
                ' The name is split at its last dot. For example, "SP.01.JPG" gives the name
                ' "SP.01" and, after lowercasing, the extension "jpg". Files with no dot are
                ' skipped.
                Dim iLastIndex As Integer = sFileName.LastIndexOf(".")
                If iLastIndex <> -1 Then
                    strFileName = sFileName.Substring(0, iLastIndex)
                    strFileExtension = sFileName.Substring(iLastIndex + 1, sFileName.Length - iLastIndex - 1)
                    strFileExtension = strFileExtension.ToLower
                    If strFileExtension = "png" OrElse strFileExtension = "jpg" OrElse strFileExtension = "bmp" OrElse strFileExtension = "jpeg" OrElse strFileExtension = "jpe" OrElse strFileExtension = "jfif" OrElse strFileExtension = "jif" OrElse strFileExtension = "tif" OrElse strFileExtension = "tiff" Then
                        Try
                            ' The name goes through ReplaceSpecialCharacter, then single quotes
                            ' are doubled so it stays one literal in the DataTable.Select filter.
                            ' Only the first matching row is used.
                            sProductsID = dtProducts.Select("s_Product_ID='" & ReplaceSpecialCharacter(strFileName).Replace("'", "''") & "'")
                            If sProductsID.Length > 0 Then
                                oFile = New FileStream(strDirectory, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                ' An upper bound of length minus one gives an array of exactly the
                                ' file's length. The file is then read in a single Read call.
                                ReDim bImg(oFile.Length - 1)
                                oFile.Read(bImg, 0, oFile.Length)
                                oFile.Close()
                                Dim oM As New MPR_PhotoProducts
                                oM.s_ID = Guid.NewGuid.ToString
                                oM.s_Product_ID = sProductsID(0)("s_ID")
                                oM.im_Photo = bImg
                                ' The first failed save stops the whole import, and the count
                                ' message is not shown.
                                If Not cls.UpdateImage(oM, iMode) Then
                                    ShowMsgMultiLang("Lỗi cập nhật hình ảnh !", 984)
                                    Exit Sub
                                End If
                                iNumPro = iNumPro + 1
                            End If
                        Catch ex As Exception
                            ' An exception on any file also ends the import without the count
                            ' message.
                            MsgBox(ex.Message)
                            Exit Sub
                        End Try
                    End If
                End If
            End If
        Next
        ' iNumPro counts only files that matched a product and were saved.
        ShowMsgInfoMultiLang(iNumPro.ToString & " hình ảnh đã được cập nhật!", 985)
    End Sub
    ''' <summary>
    ''' Reads a table from ImportExcel and stops when it is Nothing or has no rows.
    ''' cls.ChangeIDProduct returns an empty string when every row succeeded. Otherwise its text is
    ''' shown in brackets. The list is reloaded in both cases.
    ''' </summary>
    Private Sub ChangeIDProduct()
        Dim dt As DataTable = ImportExcel()
        If dt Is Nothing Then Exit Sub
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)
            Exit Sub
        End If
        Dim sError As String = ""
        sError = cls.ChangeIDProduct(dt)
        If sError = "" Then
            ShowMsgInfoMultiLang("Mã hàng đã được thay đổi !", 986)
        Else
            ShowMsgMultiLang("Những dòng không cập nhập được : [" & sError & "]", 987)
        End If
        LoadList("")
    End Sub
#End Region

#Region "Grid Events"
    ''' <summary>
    ''' Runs only when fEndProduct is set. It rebinds GridMaterial to the active product's material
    ''' list on every selection change.
    ''' </summary>
    Private Sub Grid_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grid.AfterSelectChange
        If fEndProduct Then
            Dim r As UltraGridRow = grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            GridMaterial.DataSource = cls.getListMakeProduct(r.Cells("s_ID").Value)
        End If
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange

    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+E exports the grid the same way as the Export menu item.
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If

    End Sub
    ''' <summary>
    ''' Items are first enabled from the permission flags, and then the click point is hit-tested to
    ''' narrow them down.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            T_Add.Enabled = f_SecA
            T_Edit.Enabled = f_SecE
            T_DEL.Enabled = f_SecD
            T_Refresh.Enabled = True
            T_SelectAll.Enabled = True
            T_Layout.Enabled = True
            T_Search.Enabled = True
            T_Print.Enabled = True
            T_Export.Enabled = True
            T_Import.Enabled = f_SecA
            T_View.Enabled = True
            T_Task.Enabled = True
            T_UpdateImage.Enabled = f_SecA
            T_Copy.Enabled = f_SecA

            Dim oUGre As UltraGridRow = Nothing
            Dim oEl As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
            ' GetContext gives the grid row under the clicked element, or Nothing for headers and
            ' empty space.
            oUGre = oEl.GetContext(GetType(UltraGridRow))
            ' Off a data row, the row-specific items are disabled. If the grid also has no rows,
            ' the items that act on the whole list are disabled too.
            If oUGre Is Nothing OrElse oUGre.IsDataRow = False OrElse oUGre.Index = -1 Then
                'Không có dữ liệu Grid hoặc không phải bản ghi dữ liệu
                T_Copy.Enabled = False
                T_Edit.Enabled = False
                T_DEL.Enabled = False
                T_View.Enabled = False
                T_Task.Enabled = False
                If Grid.Rows.Count < 1 Then
                    'Không có dữ liệu Grid
                    T_SelectAll.Enabled = False
                    T_Export.Enabled = False
                    T_Search.Enabled = False
                    T_Print.Enabled = False
                    T_UpdateImage.Enabled = False
                End If
            Else
                ' Activating and selecting the clicked row makes the menu actions, which read
                ' ActiveRow, act on that row instead of the previously active one.
                oUGre.Activated = True
                oUGre.Selected = True
            End If
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag makes formatting run once even if InitializeLayout fires again. Band 0 must
        ' contain a ViewIMG column, which is drawn as a button that is always shown.
        If fGird Then Exit Sub
        fGird = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        e.Layout.Bands(0).Columns("ViewIMG").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        e.Layout.Bands(0).Columns("ViewIMG").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    End Sub
    Private Sub GridMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridMaterial.InitializeLayout
        ' Formatting waits until GridMaterial has a data source, which is first set in
        ' Grid_AfterSelectChange, so the stored format is applied to real columns.
        If GridMaterial.DataSource Is Nothing Then Exit Sub
        If fGridMaterial Then Exit Sub
        fGridMaterial = True
        GridMaterial.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridMaterial, m_Lang)
    End Sub
#End Region

#Region "Context Menu"
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Edit()
    End Sub
    Private Sub T_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Copy.Click
        CopyInfo()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Import.Click
        Dim oFImports As New frmImportDatas
        ' This ShowDialog overload takes the import kind and returns a Boolean. True triggers a
        ' reload.
        Dim bUpdate As Boolean = oFImports.ShowDialog("Product")
        If bUpdate Then
            LoadList("")
        End If
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim oFrm As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
        oFrm.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' The layout editor opens only when f_SecXemgiamua is set. Otherwise the click is ignored
        ' without a message.
        If Not f_SecXemgiamua Then Exit Sub
        Dim [oF] As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        [oF].ShowDialog()
    End Sub
    Private Sub T_Task_UpdatePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Task_UpdatePrice.Click
        ' The price update needs the R right on permission function 42.
        Dim oM As MFuncRight = getPermitFunc(m_UIDLogin, 42)
        If Not oM.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim oFrm As New frmUpdatePrice
        oFrm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the product read-only at first: Save-and-close is hidden, Save is disabled and Edit is
    ''' shown. A non-empty result reloads the list, then finds the row whose s_ID equals the result
    ''' and selects and activates it. Exceptions are silently ignored.
    ''' </summary>
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Try
            Dim r As UltraGridRow = grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then
                Exit Sub
            End If
            Dim oFrmNewProduct As New FrmNewProduct
            oFrmNewProduct.LoadInfo(r.Cells("s_ID").Value)
            oFrmNewProduct.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            oFrmNewProduct.tbManager.Tools("btnSave").SharedProps.Enabled = False
            oFrmNewProduct.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim s As String = oFrmNewProduct.ShowDialog(True)
            If s <> "" Then
                LoadList("")
                'Chọn hồ sơ sau khi cập nhật vào grid
                For i As Integer = 0 To grid.Rows.Count - 1
                    If grid.Rows(i).Cells("s_ID").Value = s Then
                        grid.Rows(i).Selected = True
                        grid.Rows(i).Activated = True
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub T_DatMuaHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DatMuaHang.Click
        ' Needs both the R and A rights on permission function 35.
        Dim oM As MFuncRight = getPermitFunc(m_UIDLogin, 35)
        If Not oM.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If Not oM.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim [oF] As New FrmNewPurchaseImport
        [oF].PageLoad()
        ' With zero or one selected row, only the active row is added. With no active row, the
        ' prepared form is dropped without being shown. Otherwise each selected row is added with
        ' the same fixed arguments, and SubTotal runs before the dialog opens.
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim r As UltraGridRow = grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then
                Exit Sub
            End If
            [oF].AddProduct(r.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)
        Else
            Dim r As UltraGridRow
            For Each r In Grid.Selected.Rows
                [oF].AddProduct(r.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)
            Next
        End If
        [oF].SubTotal()
        [oF].ShowDialog()
    End Sub
    Private Sub T_NhapHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NhapHang.Click
        ' Same flow as the purchase order handler, but it checks permission function 36 and fills
        ' FrmNewImports, whose AddProduct takes a different argument list.
        Dim oM As MFuncRight = getPermitFunc(m_UIDLogin, 36)
        If Not oM.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If Not oM.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim [oF] As New FrmNewImports
        [oF].PageLoad()
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim r As UltraGridRow = grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then
                Exit Sub
            End If
            [oF].AddProduct(r.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)
        Else
            Dim r As UltraGridRow
            For Each r In Grid.Selected.Rows
                [oF].AddProduct(r.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)
            Next
        End If
        [oF].SubTotal()
        [oF].ShowDialog()
    End Sub

#End Region

End Class
