' Lists invoice records from b.getList for the dtFrom–dtTo range in Grid and shows the active
' record's detail lines in GridDetail. From the grid it runs add, edit, copy, delete, print,
' mark-cancelled/undo, upload, download and code-fetch actions, with the branch chosen by
' mbc.iOptVat and mbc.IsHDDT. LoadList is the hub: it refetches, applies the cboState filter,
' shades cancelled rows and reactivates a row by s_ID, which fires Grid_AfterRowActivate and so
' LoadDetail. Most actions end with LoadList(s_ID:=...) so focus returns to the touched record.
' Security runs on load and again on every right-click, after the menu items have been re-enabled,
' so permissions always have the last word.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Imports Infragistics.Win.UltraWinGrid
Public Class frmVATPrints
    ''' <summary>
    ''' Both business objects are WithEvents so their _errorRaise events reach b__errorRaise.
    ''' Several methods below declare locals named b (Boolean or provider objects), and there Me.b
    ''' is used to reach this field.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.B_VAT
    Private WithEvents bOrd As New TorbeVia.BLL.BOrder
    ''' <summary>
    ''' Errors raised inside either business object only produce a message box here; the calling
    ''' method keeps going and decides from its own return value.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
#Region "Quyen"
    ''' <summary>
    ''' Reads the logged-in user's rights three times: function 102 drives add/edit/delete on both
    ''' the context menu and the toolbar, 103's R flag gates T_Huy, and 104's R flag is kept in
    ''' fEditPrint.
    ''' </summary>
    Private Sub Security()
        Dim m As MFuncRight = TorbeVia.Desktop.ModMain.getPermitFunc(TorbeVia.Desktop.ModMain.m_UIDLogin, 102)
        T_Add.Enabled = m.A
        T_DEL.Enabled = m.D
        T_Edit.Enabled = m.U
        Me.tbManager.Tools("bntEdit").SharedProps.Enabled = m.U
        Me.tbManager.Tools("bntDel").SharedProps.Enabled = m.D
        Me.tbManager.Tools("bntNew").SharedProps.Enabled = m.A
        ' m is reused from here on, so every line below reads the 103 or 104 result, not 102.
        m = TorbeVia.Desktop.ModMain.getPermitFunc(TorbeVia.Desktop.ModMain.m_UIDLogin, 103)
        T_Huy.Enabled = m.R
        m = TorbeVia.Desktop.ModMain.getPermitFunc(TorbeVia.Desktop.ModMain.m_UIDLogin, 104)
        fEditPrint = m.R
        T_Export.Visible = TorbeVia.Desktop.ModMain.QuyenExportExcel
        T_Upload.Visible = mbc.IsHDDT
        T_Download.Visible = mbc.IsHDDT
        ' This reads the A flag of function 104, because m was reassigned on the line above 24.
        CopyToolStripMenuItem.Visible = m.A
        ' Only ever sets Visible to True; when the condition fails, the item keeps whatever
        ' visibility it already had.
        If mbc.iOptVat = 3 AndAlso mbc.IsHDDT Then T_CancelUpload.Visible = True
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TorbeVia.Desktop.ModMain.ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Wired to KeyDown despite its name. Only Ctrl+F1 is taken out first, so F5 and F6 also fire
    ''' with Ctrl held (Ctrl+F5 still reloads), while P, T and L need Ctrl.
    ''' </summary>
    Private Sub frmVATPrints_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            TorbeVia.Desktop.ModMain.OpenHelp(102)
        Else
            If e.KeyCode = Keys.F5 Then LoadList()
            If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.P
                        T_Print.PerformClick()
                    Case Keys.T
                        T_Add.PerformClick()
                    Case Keys.L
                        FormatLang()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' cboState is set before the first LoadList so the initial load applies the filter; the
    ''' SelectedIndexChanged this raises exits at once because Grid has no DataSource yet. Security
    ''' runs after LoadList, and the language pass runs last so it relabels the filled form.
    ''' </summary>
    Private Sub frmVATPrints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TorbeVia.Desktop.ModMain.SetInfoTitle(Me, UltraLabel1.Text)
        ' Index 0 maps to SelectedIndex - 1 = -1, which no filter case matches, so all rows are
        ' shown.
        cboState.SelectedIndex = 0
        LoadList()
        Security()
        If TorbeVia.Desktop.ModMain.m_Lang <> 1 Then LoadLang()
        If mbc.IsHDDT AndAlso mbc.iOptVat = 0 Then bntDownloadMCCQ.Visible = True
    End Sub
    ''' <summary>
    ''' Overwrites the first three cboState items in place, so the combo must already hold at least
    ''' three entries; the item at index 0 becomes the shared "select all" text.
    ''' </summary>
    Private Sub LoadLang()
        Dim sysObjList(0) As System.Windows.Forms.ContextMenuStrip
        sysObjList(0) = Me.ctMenu
        Dim sysToolStrip(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        sysToolStrip(0) = Me.tbManager
        TorbeVia.Desktop.ModMain.clsLang.FormatLang(TorbeVia.Desktop.ModMain.m_Lang, sysObjList, Nothing, sysToolStrip, Nothing, Nothing, Nothing, Me, Nothing)
        Me.cboState.Items(0) = TorbeVia.Desktop.ModMain.m_SelectAll
        Me.cboState.Items(1) = TorbeVia.Desktop.ModMain.clsLang.getLang(TorbeVia.Desktop.ModMain.m_Lang, 1495)
        Me.cboState.Items(2) = TorbeVia.Desktop.ModMain.clsLang.getLang(TorbeVia.Desktop.ModMain.m_Lang, 1496)
    End Sub
    ''' <summary>
    ''' Opens the language editor without blocking, on the same context menu and toolbar that
    ''' LoadLang translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim sysObjList(0) As System.Windows.Forms.ContextMenuStrip
        Dim sysToolStrip(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        sysObjList(0) = Me.ctMenu
        sysToolStrip(0) = tbManager

        Dim frm As New FrmFormatLangForm(sysObjList, Nothing, sysToolStrip, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region
    ''' <summary>
    ''' Set only by Security, from the R flag of function 104.
    ''' </summary>
    Private fEditPrint As Boolean
    ''' <summary>
    ''' Starts True and is cleared after the first real layout pass, so GridDetail is formatted once
    ''' per form even though LoadDetail rebinds it on every row change.
    ''' </summary>
    Private fGridDetail As Boolean = True
    Private Sub GridDetail_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDetail.InitializeLayout
        ' The DataSource check comes before the flag is cleared, so an InitializeLayout raised
        ' with nothing bound does not use up the one-time formatting.
        If GridDetail.DataSource Is Nothing OrElse Not fGridDetail Then Exit Sub
        fGridDetail = False
        GridDetail.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridDetail.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("MaHD").Hidden = True
        e.Layout.Bands(0).Columns("Product_ID").Header.Caption = "Mã dịch vụ"
        e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Dịch vụ"
        e.Layout.Bands(0).Columns("Price").Header.Caption = "Giá chưa thuế"
        e.Layout.Bands(0).Columns("STT").Header.Caption = "STT"
        e.Layout.Bands(0).Columns("Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("Unit").Header.Caption = TorbeVia.Desktop.ModMain.m_LangUnit
        e.Layout.Bands(0).Columns("Qty").Header.Caption = "Số lượng"
        e.Layout.Bands(0).Columns("PriceTax").Header.Caption = "Giá có thuế"
        e.Layout.Bands(0).Columns("Total").Header.Caption = "Thành tiền"
        ' Runs after the hard-coded captions and hidden flags, on the same form name and language
        ' as the main grid.
        TorbeVia.Desktop.ModMain.clsuf.FormatGridFromDB(Me.Name, GridDetail, TorbeVia.Desktop.ModMain.m_Lang)
    End Sub
    ''' <summary>
    ''' When no data row is active, "-1" is passed so the detail grid is still rebound rather than
    ''' left showing the previous record's lines.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim row As UltraGridRow = Grid.ActiveRow
        Dim s_ID As String = "-1"
        If Not row Is Nothing AndAlso row.Index <> -1 Then
            s_ID = CStr(row.Cells("s_ID").Value)
        End If
        LoadDetail(s_ID)
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Edit()
    End Sub
    Private fGrid As Boolean
    ''' <summary>
    ''' fGrid is set before the DataSource check, so this body runs at most once, on the first
    ''' InitializeLayout event, whether or not data is bound at that moment.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        If Grid.DataSource Is Nothing Then Exit Sub
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Here the stored format is applied before the hard-coded captions and visibility, so the
        ' lines below take effect after it (the reverse of GridDetail's order).
        TorbeVia.Desktop.ModMain.clsuf.FormatGridFromDB(Me.Name, Grid, TorbeVia.Desktop.ModMain.m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("soHD").Hidden = False
        e.Layout.Bands(0).Columns("soHieuHD").Hidden = False
        e.Layout.Bands(0).Columns("soHD").Header.Caption = "Số hóa đơn"
        e.Layout.Bands(0).Columns("soHieuHD").Header.Caption = "Số hiệu hóa đơn"
        e.Layout.Bands(0).Columns("Object_ID").Hidden = True

        e.Layout.Bands(0).Columns("Inwords").Hidden = False
        e.Layout.Bands(0).Columns("Inwords").Header.Caption = "Thành tiền (bằng chữ)"
        e.Layout.Bands(0).Columns("Object_Name").Header.Caption = "Khách hàng"
        e.Layout.Bands(0).Columns("Payment").Header.Caption = "PT Thanh toán"
        e.Layout.Bands(0).Columns("Address").Header.Caption = "Địa chỉ"
        e.Layout.Bands(0).Columns("MST").Header.Caption = "Mã số thuế"
        e.Layout.Bands(0).Columns("Phone").Header.Caption = "Điện thoại"
        e.Layout.Bands(0).Columns("CreateDate").Header.Caption = "Ngày tạo hóa đơn"
        e.Layout.Bands(0).Columns("NgayHoaDon").Header.Caption = "Ngày in hóa đơn"
        e.Layout.Bands(0).Columns("TotalNoneTax").Header.Caption = "Thành tiền chưa thuế"
        e.Layout.Bands(0).Columns("TotalTax").Header.Caption = "Thành tiền có thuế"
        e.Layout.Bands(0).Columns("Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("Company").Header.Caption = "Công ty"


        ' Hides the optional columns s1 through s14 only where the table has them, because
        ' indexing a missing column would throw. For example, I = 3 gives "s3"; a table with none
        ' of these columns passes through untouched.
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If Not dt Is Nothing Then
            Dim I As Integer
            Dim s As String
            For I = 1 To 14
                s = "s" & I
                If dt.Columns.Contains(s) Then
                    e.Layout.Bands(0).Columns(s).Hidden = True
                End If
            Next
        End If
    End Sub
#Region "DEL"

    ''' <summary>
    ''' With more than one selected row, one confirmation covers every row. The first row that fails
    ''' a check or fails to delete ends the whole method: rows already deleted stay deleted, and
    ''' there is no success message, but the list is reloaded.
    ''' </summary>
    Public Sub DEL()
        Try
            Dim s_ID As String = "", SoHD As String = "", Key As String = "", Delete As Boolean
            Dim i As Integer
            Dim cls As String
            ' With zero or one selected row, the ActiveRow path below is used instead, so a lone
            ' selected row that is not the active row is not what gets deleted.
            If Grid.Selected.Rows.Count > 1 Then
                If Grid.Selected.Rows.Count > 0 Then
                    If TorbeVia.Desktop.ModMain.ShowMsgYesNo("Bạn có muốn xóa dòng đang chọn", TorbeVia.Desktop.ModMain.m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                End If
                For i = 0 To Grid.Selected.Rows.Count - 1
                    s_ID = Grid.Selected.Rows(i).Cells("s_ID").Value.ToString
                    SoHD = Grid.Selected.Rows(i).Cells("SoHD").Value.ToString
                    Key = Grid.Selected.Rows(i).Cells("sKey").Value.ToString
                    Delete = True
                    If b.CheckIsUpload(s_ID) Then
                        ' An uploaded invoice blocks deletion (Delete stays True) except under
                        ' HDDT with option 3. There, the result of CheckExistsHilo(Key) decides:
                        ' for example, an uploaded row whose key is not found gives Delete =
                        ' False, and the row goes on to CheckAdjust.
                        If mbc.IsHDDT AndAlso mbc.iOptVat = 3 Then Delete = CheckExistsHilo(Key)
                        If Delete Then ShowMsg("Hóa đơn " & SoHD & " đã upload", TorbeVia.Desktop.ModMain.m_MsgCaption) : LoadList() : Exit Sub
                    End If
                    ' A non-empty string from CheckAdjust is appended to the invoice number as the
                    ' message, and it blocks deletion.
                    cls = b.CheckAdjust(s_ID)
                    If cls <> "" Then
                        ShowMsg("Hóa đơn: " & SoHD & " " & cls, "Thông báo") : LoadList() : Exit Sub
                    End If
                    If Not b.DeleteDB(s_ID) Then
                        TorbeVia.Desktop.ModMain.ShowMsg("Xóa bị lỗi", m_MsgCaption) : LoadList() : Exit Sub
                    Else
                        ' Each successful delete is logged on its own, with the invoice number and
                        ' s_ID in the event text.
                        TorbeVia.Desktop.ModMain.UpdateEvent(TorbeVia.Desktop.ModMain.m_UIDLogin, "Xóa hóa đơn: " & SoHD & "(" & s_ID & ")", TorbeVia.Desktop.ModMain.TypeEvents.Delete, "", "")
                    End If
                Next
            Else

                ' In the single-row path, all checks run before the confirmation, so no prompt
                ' appears for a blocked invoice. Failures here exit without reloading the list.
                Dim row As UltraGridRow = Grid.ActiveRow
                If row Is Nothing OrElse row.Index = -1 Then Exit Sub
                Delete = True
                s_ID = row.Cells("s_ID").Value.ToString
                SoHD = row.Cells("SoHD").Value.ToString
                Key = row.Cells("sKey").Value.ToString
                If b.CheckIsUpload(s_ID) Then
                    If mbc.IsHDDT AndAlso mbc.iOptVat = 3 Then Delete = CheckExistsHilo(Key)
                    If Delete Then ShowMsg("Hóa đơn " & SoHD & " đã upload", TorbeVia.Desktop.ModMain.m_MsgCaption) : Exit Sub
                End If
                cls = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn: " & SoHD & " " & cls, "Thông báo") : Exit Sub
                End If
                ' Unlike the multi-row path, the prompt names the specific invoice number.
                If TorbeVia.Desktop.ModMain.ShowMsgYesNo("Bạn có muốn xóa hóa đơn " & SoHD & "?", TorbeVia.Desktop.ModMain.m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                If Not b.DeleteDB(s_ID) Then
                    TorbeVia.Desktop.ModMain.ShowMsg("Xóa bị lỗi", m_MsgCaption) : Exit Sub
                Else
                    TorbeVia.Desktop.ModMain.UpdateEvent(TorbeVia.Desktop.ModMain.m_UIDLogin, "Xóa hóa đơn: " & SoHD & "(" & s_ID & ")", TorbeVia.Desktop.ModMain.TypeEvents.Delete, "", "")
                End If
            End If
            ' Reached only when no check or delete failed in either path.
            TorbeVia.Desktop.ModMain.ShowMsgInfo("Xóa thành công", TorbeVia.Desktop.ModMain.m_MsgCaption)
            LoadList()
        Catch ex As Exception
            ' Any exception is shown raw and the list is not reloaded.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Print"
    ''' <summary>
    ''' Shades rows whose IsDel reads True in light grey (224, 224, 224). With filter index 1
    ''' (not-cancelled view) it exits; every other index, including -1 for "all", goes on. dt.Select
    ''' ignores the DefaultView filter, so the exit on no matches looks at the whole table, while
    ''' the loop only visits the rows Grid currently shows.
    ''' </summary>
    Private Sub FillColorHD_Huy()
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim sFilter As String = ""
        Select Case cboState.SelectedIndex - 1
            Case 0
                Exit Sub
            Case 1
                sFilter = "IsDel=True"
            Case Else
                sFilter = "IsDel=True"
        End Select
        Dim ROWs() As System.Data.DataRow = dt.Select(sFilter)
        If ROWs.Length = 0 Then Exit Sub
        Dim row As UltraGridRow
        For Each row In Grid.Rows
            If IsNull(row.Cells("IsDel").Value, False) Then
                row.Appearance.BackColor = Color.FromArgb(224, 224, 224)
            End If
        Next
    End Sub
    ''' <summary>
    ''' A new provider object is created per call and its CheckExists result is passed through
    ''' unchanged; the local b shadows the form's field.
    ''' </summary>
    Public Function CheckExistsHilo(sKey As String) As Boolean
        Dim b As New HoaDonHilo
        Return b.CheckExists(sKey)
    End Function

    ''' <summary>
    ''' Refetches for the date range; if getList returns Nothing the grid keeps its old data. The
    ''' optional s_ID picks which row to reactivate after the reload.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        Dim dt As DataTable = b.getList(dtFrom.Value, dtTo.Value)
        If dt Is Nothing Then Exit Sub
        ' Under HDDT option 3, an uploaded row whose SoHD gives 0 through Text2Number gets a
        ' DownloadMCCQT attempt, and a successful result is written into the row in memory only.
        ' One provider instance serves every row.
        If mbc.IsHDDT AndAlso mbc.iOptVat = 3 Then
            Dim h As New HoaDonHilo()
            For Each r As DataRow In dt.Rows
                Dim b As Boolean = IsNull(r.Item("IsUpload"), False)
                If b Then
                    Dim SoHD As String = r.Item("SoHD").ToString
                    ' For example, "0000123" gives 123 and is left alone, while a value that
                    ' Text2Number turns into 0 triggers the download.
                    Dim SoSoHD As Double = Text2Number(SoHD)
                    If SoSoHD = 0 Then
                        Dim SoHD2 As String = ""
                        If h.DownloadMCCQT(r.Item("s_ID").ToString, r.Item("sKey").ToString, SoHD2) Then
                            r.Item("SoHD") = SoHD2
                        End If
                    End If
                End If
            Next
        End If

        Dim sFilter As String = ""
        ' Mapping of SelectedIndex: 1 shows not cancelled, 2 cancelled, 3 printed, 4 not printed;
        ' 0 or anything else clears the filter. cboState_SelectedIndexChanged repeats the same
        ' table, so both must change together.
        Select Case cboState.SelectedIndex - 1
            Case 0
                sFilter = "IsDel=False Or IsDel Is null"
            Case 1
                sFilter = "IsDel=True"
            Case 2
                sFilter = "IsPrint=True"
            Case 3
                sFilter = "IsPrint=false or IsPrint is null"
        End Select
        If sFilter <> "" Then
            dt.DefaultView.RowFilter = sFilter
        Else
            dt.DefaultView.RowFilter = Nothing
        End If
        ' Rebinding raises Grid_InitializeLayout, which is skipped after its first run, and row
        ' activation then drives LoadDetail.
        Grid.DataSource = dt
        FillColorHD_Huy()
        ' Cleared before the search so that a match from an earlier call cannot cut FindItem
        ' short.
        fFinish = False
        ' Flat top-level rows are compared directly and activated, which loads their details. Rows
        ' with child bands are searched with FindItem and expanded on a hit. If nothing matches,
        ' no row is activated here.
        If s_ID <> "" Then
            Dim I As Integer
            For I = 0 To Grid.Rows.Count - 1
                Dim row As UltraGridRow = Grid.Rows(I)
                Dim b As Boolean
                If row.ChildBands Is Nothing Then
                    b = row.Cells("s_ID").Value = s_ID
                    If b Then
                        row.Activated = True : Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    b = fFinish
                    If b Then row.ExpandAll() : Exit Sub
                End If
            Next
        Else
            ' Without an s_ID, the first row is activated; an empty grid clears the details
            ' through the "-1" key instead.
            If Grid.Rows.Count > 0 Then
                Grid.Rows(0).Activated = True
            Else
                LoadDetail("-1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called with "-1" whenever there is no row to show.
    ''' </summary>
    Private Sub LoadDetail(ByVal ID As String)
        GridDetail.DataSource = b.getDetail(ID)
    End Sub
    ''' <summary>
    ''' Shared by LoadList and the recursive FindItem calls; it is set once a match is activated.
    ''' </summary>
    Dim fFinish As Boolean
    ''' <summary>
    ''' Depth-first search of the child bands. A row that has child bands is only descended into and
    ''' never compared itself. Once fFinish is set, later recursive calls return at their first
    ''' line.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        Dim i As Integer
        For i = 0 To rParent.ChildBands.Count - 1
            Dim row As UltraGridRow
            For Each row In rParent.ChildBands(i).Rows
                If Not row.ChildBands Is Nothing Then FindItem(row, ColName, Value) : GoTo lb
                If row.Cells(ColName).Value = Value Then
                    rParent.ExpandAll() : row.Activated = True
                    fFinish = True : Exit Sub
                End If
lb:
            Next
        Next
    End Sub
#End Region

#Region "Action"
    ''' <summary>
    ''' A non-empty string returned by Copy is treated as the s_ID to select after reloading; an
    ''' empty string leaves the grid as it is.
    ''' </summary>
    Private Sub CopyInfo()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s_ID As String = row.Cells("s_ID").Value.ToString
        Dim f As New frmServicesPS
        Dim s As String = f.Copy(s_ID)
        If s <> "" Then LoadList(s_ID:=s)
    End Sub
    ''' <summary>
    ''' Key holds the row's s_ID here, not the sKey cell. For an uploaded invoice, only a warning is
    ''' shown, and the edit form opens either way.
    ''' </summary>
    Private Sub Edit()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim CanEdit As Boolean = True
        Dim Key As String = row.Cells("s_ID").Value.ToString
        If b.CheckIsUpload(Key) Then
            ShowMsg("Lưu ý: Hóa đơn đã upload, bạn sửa nội dung sẽ tạo ra hóa đơn điều chỉnh.", "Thông báo")
            CanEdit = False
        End If
        Dim f As New frmServicesPS
        Dim s As String = f.ShowForm(Key)
        ' A non-empty return from ShowForm is the s_ID that the reload re-selects.
        If s <> "" Then LoadList(s_ID:=s)
    End Sub

    ''' <summary>
    ''' Ctrl+D acts only under HDDT. Option 0 fetches the code via DownloadMaCQThue, option 1 looks
    ''' the invoice up by s_ID, and option 3 downloads by s_ID and sKey. Option 2 does nothing. The
    ''' list reloads only when the call reports success.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.D Then
            If mbc.IsHDDT Then
                If mbc.iOptVat = 0 Then
                    DownloadMaCQThue()
                ElseIf mbc.iOptVat = 1 Then
                    Dim row As UltraGridRow = Grid.ActiveRow
                    If row Is Nothing OrElse row.Index = -1 Then Exit Sub
                    Dim s_ID As String = row.Cells("s_ID").Value.ToString
                    Dim b As New HoadonVietTel()
                    If b.searchInvoiceByTransactionUuid(s_ID) Then
                        ShowMsgInfo("Done", "Thông báo")
                        LoadList(s_ID:=s_ID)
                    End If
                ElseIf mbc.iOptVat = 3 Then
                    Dim row As UltraGridRow = Grid.ActiveRow
                    If row Is Nothing OrElse row.Index = -1 Then Exit Sub
                    Dim s_ID As String = row.Cells("s_ID").Value.ToString
                    Dim Key As String = row.Cells("sKey").Value.ToString
                    Dim hilo As New HoaDonHilo()
                    Dim SoHD As String = ""
                    If hilo.DownloadMCCQT(s_ID, Key, SoHD) Then
                        ShowMsgInfo("Done", "Thông báo")
                        LoadList(s_ID:=s_ID)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up by sKey and SoHieuHD. A non-empty m.s_ID marks the record uploaded with
    ''' m.s_Product_ID. Either a non-empty s_ID or a non-empty s_Note triggers CapnhatMCCQThue. For
    ''' example, an empty s_ID with a note runs only the second call. The list reloads if either
    ''' call succeeded.
    ''' </summary>
    Private Sub DownloadMaCQThue()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        Dim s_ID As String = row.Cells("s_ID").Value.ToString
        Dim SoHD As String = row.Cells("SoHD").Value.ToString
        Dim Key As String = row.Cells("sKey").Value.ToString
        Dim SoHieuHD As String = row.Cells("SoHieuHD").Value.ToString
        Dim m As MProduct = GetMCCQThueByFkeys(Key, SoHieuHD)
        Dim b As Boolean = False
        If m.s_ID <> "" Then
            Dim b1 As Boolean = Me.b.UpdateIsUpload(s_ID, True, m.s_Product_ID, "", "", Now, "", "")
            If b1 Then b = True
        End If
        If m.s_ID <> "" OrElse m.s_Note <> "" Then
            Dim b1 As Boolean = CapnhatMCCQThue(s_ID, m.s_ID, m.s_Note)
            If b1 Then b = True
        End If
        If b Then LoadList(s_ID:=s_ID)
    End Sub
    ''' <summary>
    ''' Right-click only. Every item is enabled first, then Security re-applies permissions, then
    ''' the checks below disable row-bound items when the click did not land on a data row.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim objRow As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If objRow Is Nothing Then Exit Sub
        Dim row As UltraGridRow = CType(objRow.GetContext(GetType(UltraGridRow)), UltraGridRow)
        T_SelectAll.Enabled = True
        T_Export.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_DEL.Enabled = True
        T_Huy.Enabled = True
        Security()
        ' Headers, group-by rows and empty space disable edit, print, delete and cancel. A grid
        ' with no rows at all also loses select-all, export and search.
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            T_Edit.Enabled = False
            T_Print.Enabled = False
            T_DEL.Enabled = False
            T_Huy.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False : T_Export.Enabled = False : T_Search.Enabled = False
            End If

        Else
            ' The clicked row becomes active and selected so the menu acts on it, and T_Huy's
            ' caption follows its IsDel state.
            row.Activated = True
            row.Selected = True
            Dim m As Boolean = IsNull(row.Cells("IsDel").Value, False)
            If m Then
                T_Huy.Text = "Hoàn tác"
            Else
                T_Huy.Text = "Đánh dấu hủy"
            End If
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, TorbeVia.Desktop.ModMain.m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New TorbeVia.Ulti.FrmFind(Grid, 1)
        f.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        PrintBill()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
    ''' <summary>
    ''' Passes an empty key to ShowForm, where Edit passes the row's s_ID.
    ''' </summary>
    Private Sub ADD()
        Dim f As New frmServicesPS
        Dim s As String = f.ShowForm("")
        If s <> "" Then LoadList(s_ID:=s)
    End Sub
    Private Sub PrintBill()
        ViewReport()
    End Sub
    ''' <summary>
    ''' A cancelled invoice needs an extra Yes before printing. After InHoadon, a successful
    ''' UpdateIsPrint updates the row in place (IsPrint True, nPrint 2 becoming 3, with 0 as the
    ''' fallback for an empty cell) and commits it with row.Update, without reloading.
    ''' </summary>
    Private Sub ViewReport()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim b As Boolean
        b = IsNull(row.Cells("isDel").Value, False)
        If b Then
            If ShowMsgYesNo("Hóa đơn đã bị hủy, có chấp nhận in không ?", TorbeVia.Desktop.ModMain.m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        End If
        InHoadon(CType(row.Cells("s_ID").Value, String), "")
        b = Me.b.UpdateIsPrint(CType(row.Cells("s_ID").Value, String))
        If b Then
            row.Cells("IsPrint").Value = True
            row.Cells("nPrint").Value = IsNull(row.Cells("nPrint").Value, 0) + 1
            row.Update()
        End If
    End Sub

    ''' <summary>
    ''' Toolbar keys map onto the same routines as the context menu; bntSaveClose only closes the
    ''' form.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "bntSaveClose"
                Me.Close()
            Case "bntPrint"
                PrintBill()
            Case "bntNew"
                ADD()
            Case "bntEdit"
                Edit()
            Case "bntDel"
                DEL()
        End Select
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADD()
    End Sub
    ''' <summary>
    ''' Acts only for option 3; with any other option the click does nothing. The checks run in
    ''' order: connection configured, not cancelled, no adjustment, not found remotely. Only then is
    ''' the upload flag reset to False with blank fields, and the row reloaded.
    ''' </summary>
    Private Sub T_CancelUpload_Click(sender As Object, e As EventArgs) Handles T_CancelUpload.Click
        Try
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            Dim s_ID As String = TorbeVia.Desktop.ModMain.IsNull(row.Cells("s_ID").Value, "")
            Dim sKey As String = TorbeVia.Desktop.ModMain.IsNull(row.Cells("sKey").Value, "")
            If mbc.iOptVat = 3 Then
                If wwwVT Is Nothing Then
                    ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", TorbeVia.Desktop.ModMain.m_MsgCaption)
                    Exit Sub
                End If
                If b.CheckIsDel(s_ID) Then ShowMsg("Hóa đơn đã hủy", "") : Exit Sub
                Dim cls As String = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn " & cls, "Thông báo")
                    Exit Sub
                End If
                ' If the invoice still exists remotely, the user is sent to the cancel action
                ' instead of the local reset.
                Dim b1 As Boolean = CheckExistsHilo(sKey)
                If b1 Then
                    ShowMsg("Hóa đơn đang tồn tại trên Hilo, bạn hãy dùng chức năng hủy", "Thông báo")
                    Exit Sub
                End If
                b1 = Me.b.UpdateIsUpload(s_ID, False, "", "", "", Now, "", "")
                If b1 Then LoadList(s_ID:=s_ID)
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "")
        End Try
    End Sub
    Private Sub T_Huy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Huy.Click
        Try
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            Dim s_ID As String = TorbeVia.Desktop.ModMain.IsNull(row.Cells("s_ID").Value, "")
            Dim PostFkey = TorbeVia.Desktop.ModMain.IsNull(row.Cells("transactionID").Value, "")
            ' Branch 0 checks the cancel state and CheckAdjust before asking for confirmation, so
            ' no prompt appears for an invoice that cannot be cancelled. Without HDDT, an invoice
            ' the row shows cancelled goes on to the undo ("Hoàn tác") prompt.
            If mbc.iOptVat = 0 Then
                If mbc.IsHDDT Then
                    If www1 Is Nothing Then
                        TorbeVia.Desktop.ModMain.ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", TorbeVia.Desktop.ModMain.m_MsgCaption) : Exit Sub
                    End If
                End If
                ''Kiem tra xem co bi huy chua
                If b.CheckIsDel(s_ID) AndAlso (mbc.IsHDDT OrElse Not IsNull(row.Cells("IsDel").Value, False)) Then
                    ShowMsg("Hóa đơn đã hủy", "")
                    Exit Sub
                End If
                ''Kiem tra xem co bi dieu chinh hoac bi thay the ko
                Dim cls = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn " & cls, "Thông báo")
                    Exit Sub
                End If
                ' The row's IsDel decides direction: False prompts to mark cancelled, True prompts
                ' to undo. The same value is passed to UpdateStatuHD.
                Dim IsDel As Boolean = IsNull(row.Cells("IsDel").Value, False)
                ' The label joins the two number cells with a slash, so "AA/23E" and "0000123"
                ' give "AA/23E/0000123".
                Dim SoHD As String = IsNull(row.Cells("SoHieuHD").Value, "") & "/" & IsNull(row.Cells("SoHD").Value, "") '' CongThuc: row("SoHieuHD") & "/" & row("SoHD")
                Dim s As String = ""
                If Not IsDel Then
                    s = "Có thật sự đánh dấu hủy hóa đơn: [" & SoHD & "]"
                    If ShowMsgYesNoCancel(s, "") <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    s = "Có thật sự hoàn tác hóa đơn: [" & SoHD & "]"
                    If ShowMsgYesNoCancel(s, "") <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                ' The key falls back to s_ID when sKey is empty, loses its hyphens and is cut to
                ' 30 characters. For example, a 36-character GUID-style key becomes 32 characters,
                ' then its first 30.
                Dim Key = row.Cells("sKey").Value.ToString
                If Key = "" Then Key = s_ID
                Key = Key.Replace("-", String.Empty)
                If Key.Length > 30 Then Key = Key.Substring(0, 30)
                ''-----HDDT
                If mbc.IsHDDT Then
                    Dim sResult As String = www1.UnConfirmPaymentFkey(Key, mbc.UID, mbc.Pwd)
                    Dim sResult2 As String = www1.cancelInv(mbc.Acc, mbc.PwdAcc, Key, mbc.UID, mbc.Pwd)
                    ' The cancelInv result alone decides success, compared in lower case so "OK:"
                    ' also matches.
                    If sResult2.ToLower = "ok:" Then
                        If b.UpdateStatuHD(s_ID, IsDel) Then
                            ShowMsgInfo("Done", "")
                            LoadList(s_ID:=s_ID)
                        End If
                    Else
                        ' When the remote cancel fails, the user may still cancel locally. That
                        ' call passes False regardless of IsDel and logs the remote message as an
                        ' edit event before reloading.
                        If ShowMsgYesNo("Lỗi hủy ở VNPT ( " & sResult2 & "), bạn có muốn hủy ở phần mềm không?", "Thông báo") = DialogResult.Yes Then
                            If b.UpdateStatuHD(s_ID, False) Then
                                TorbeVia.Desktop.ModMain.UpdateEvent(TorbeVia.Desktop.ModMain.m_UIDLogin, "Lỗi hủy ở VNPT ( " & sResult2 & "), tự hủy trên phần mềm", TorbeVia.Desktop.ModMain.TypeEvents.Edit, "", "")
                                LoadList(s_ID:=s_ID)
                            End If
                        End If
                    End If

                Else
                    ' Without HDDT, only the local status changes.
                    If b.UpdateStatuHD(s_ID, IsDel) Then
                        ShowMsgInfo("Done", "")
                        LoadList(s_ID:=s_ID)
                    Else
                        ShowMsg("Không hủy được hóa đơn, vui lòng xem trong sự kiện", "Thông báo")
                    End If
                End If
            ElseIf mbc.iOptVat = 1 Then ''VIETTEL
                If wwwVT Is Nothing Then
                    ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Exit Sub
                End If
                If b.CheckIsDel(s_ID) Then ShowMsg("Hóa đơn đã hủy", "") : Exit Sub
                Dim cls = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn " & cls, "Thông báo") : Exit Sub
                End If

                Dim SoHD As String = IsNull(row.Cells("SoHieuHD").Value, "") & "/" & IsNull(row.Cells("SoHD").Value, "")
                Dim s As String = "Có thật sự đánh dấu hủy hóa đơn: [" & SoHD & "]"
                If ShowMsgYesNoCancel(s, "") <> DialogResult.Yes Then Exit Sub
                Dim vtHDDT As New HoadonVietTel()
                If vtHDDT.Huy(s_ID) Then
                    ShowMsgInfo("Done", "")
                    LoadList(s_ID:=s_ID)
                End If
            ElseIf mbc.iOptVat = 2 Then
                If wwwDramevia Is Nothing Then
                    ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Exit Sub
                End If
                If b.CheckIsDel(s_ID) Then ShowMsg("Hóa đơn đã hủy", "") : Exit Sub
                Dim cls = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn " & cls, "Thông báo") : Exit Sub
                End If
                Dim SoHD As String = IsNull(row.Cells("SoHieuHD").Value, "") & "/" & IsNull(row.Cells("SoHD").Value, "")
                Dim s As String = "Có thật sự đánh dấu hủy hóa đơn: [" & SoHD & "]"
                If ShowMsgYesNoCancel(s, "") <> DialogResult.Yes Then Exit Sub
                Dim drameviaHDDT As New HoaDonDramevia()
                If drameviaHDDT.Huy(s_ID) Then
                    ShowMsgInfo("Done", "")
                    LoadList(s_ID:=s_ID)
                End If
            ElseIf mbc.iOptVat = 3 Then
                ' Option 3 checks wwwVT for its connection, the same object option 1 uses.
                If wwwVT Is Nothing Then
                    ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Exit Sub
                End If
                If b.CheckIsDel(s_ID) Then ShowMsg("Hóa đơn đã hủy", "") : Exit Sub
                ''Kiem tra xem co bi dieu chinh hoac bi thay the ko
                Dim cls = b.CheckAdjust(s_ID)
                If cls <> "" Then
                    ShowMsg("Hóa đơn " & cls, "Thông báo") : Exit Sub
                End If
                Dim SoHD As String = IsNull(row.Cells("SoHieuHD").Value, "") & "/" & IsNull(row.Cells("SoHD").Value, "")
                Dim s As String = "Có thật sự đánh dấu hủy hóa đơn: [" & SoHD & "]"
                If ShowMsgYesNoCancel(s, "") <> DialogResult.Yes Then Exit Sub
                Dim hilo As New HoaDonHilo()
                If hilo.Huy(s_ID) Then
                    ShowMsgInfo("Done", "")
                    LoadList(s_ID:=s_ID)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Re-filters the already-loaded table without refetching, so the option 3 number fix-up in
    ''' LoadList does not rerun, and then reshades cancelled rows.
    ''' </summary>
    Private Sub cboState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim sFilter As String = ""
        Select Case cboState.SelectedIndex - 1
            Case 0
                sFilter = "IsDel=False Or IsDel Is null"
            Case 1
                sFilter = "IsDel=True"
            Case 2
                sFilter = "IsPrint=True"
            Case 3
                sFilter = "IsPrint=false or IsPrint is null"
        End Select
        If sFilter <> "" Then
            dt.DefaultView.RowFilter = sFilter
        Else
            dt.DefaultView.RowFilter = Nothing
        End If
        FillColorHD_Huy()
    End Sub

    Private Sub GridDetail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDetail.KeyUp
        ' Ctrl+Z opens the layout editor for the detail grid; both operands of And are Boolean, so
        ' this behaves like AndAlso apart from always evaluating both.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridDetail, TorbeVia.Desktop.ModMain.m_Lang)
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The active row is added to the selection first, so a single active row counts as a
    ''' selection.
    ''' </summary>
    Private Sub T_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Upload.Click
        Try


            Dim row As UltraGridRow = Grid.ActiveRow
            If row IsNot Nothing AndAlso row.Index <> -1 Then row.Selected = True

            If Grid.Selected.Rows.Count = 0 Then
                ShowMsg("Chưa chọn dòng nào để upload", "Thông báo")
                Exit Sub
            End If
            Dim s_ID As String = ""
            Dim bOK As Boolean = False
            Dim iRow As UltraGridRow
            Dim SoHieuHD As String
            Dim SoHD As String
            For Each iRow In Grid.Selected.Rows
                s_ID = iRow.Cells("s_ID").Value.ToString
                SoHieuHD = iRow.Cells("SoHieuHD").Value.ToString
                SoHD = iRow.Cells("SoHD").Value.ToString
                ' With option 0 or 3, the presence of ViewDataXML.txt (a relative path, so
                ' resolved against the current directory) skips the cancelled and already-uploaded
                ' checks.
                If Not ((mbc.iOptVat = 0 OrElse mbc.iOptVat = 3) AndAlso System.IO.File.Exists("ViewDataXML.txt")) Then
                    If b.CheckIsDel(s_ID) Then
                        ShowMsg("Hóa đơn [" & SoHD & "] đã hủy", m_MsgCaption) : GoTo lb
                    End If
                    If b.CheckIsUpload(s_ID) Then
                        ShowMsg("Hóa đơn [" & SoHD & "] đã upload", m_MsgCaption) : GoTo lb
                    End If
                End If
                ' Options 0 and 3 load the record with getInfo and skip it when s_ID comes back
                ' empty. An empty HisID sends a normal upload; otherwise it sends an adjustment.
                If mbc.iOptVat = 0 Then
                    Dim mvat As Model.M_Hoadon = b.getInfo(s_ID, False)
                    If mvat.s_ID = "" Then
                        GoTo lb
                    End If
                    Dim p2 As New HoaDonVNPT()
                    If mvat.HisID = "" Then
                        If p2.Upload(mvat) Then bOK = True
                    Else
                        If p2.UploadAdjust(mvat) Then bOK = True
                    End If
                ElseIf mbc.iOptVat = 1 Then
                    ' The missing-connection message repeats once for every selected row.
                    If wwwVT Is Nothing Then
                        ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Else
                        Dim h As New HoadonVietTel()
                        If h.Phathanh(s_ID) Then
                            bOK = True
                        Else
                            ShowMsg("Không upload đc hóa đơn [" & SoHD & "], vui lòng xem trong sự kiện", "Thông báo")
                        End If
                    End If
                ElseIf mbc.iOptVat = 2 Then
                    If wwwDramevia Is Nothing Then
                        ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Else
                        Dim h As New HoaDonDramevia()
                        If h.PhatHanh(s_ID) Then
                            bOK = True
                        Else
                            ShowMsg("Không upload đc hóa đơn [" & SoHD & "], vui lòng xem trong sự kiện", "Thông báo")
                        End If
                    End If
                ElseIf mbc.iOptVat = 3 Then
                    If wwwVT Is Nothing Then
                        ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                    Else
                        Dim mvat As Model.M_Hoadon = b.getInfo(s_ID, False)
                        If mvat.s_ID = "" Then
                            GoTo lb
                        End If
                        Dim hilo As New HoaDonHilo()
                        If mvat.HisID = "" Then
                            If hilo.Upload(mvat) Then bOK = True Else ShowMsg("Không upload đc hóa đơn [" & SoHD & "], vui lòng xem trong sự kiện", "Thông báo")
                        Else
                            If hilo.UploadAdjust(mvat) Then bOK = True Else ShowMsg("Không upload đc hóa đơn [" & SoHD & "], vui lòng xem trong sự kiện", "Thông báo")
                        End If
                    End If
                End If
lb:
            Next
            ' bOK is True if any row succeeded. The reload then selects the last row iterated, not
            ' the one that succeeded: with rows A, B and C selected and only A uploaded, C is the
            ' one re-selected.
            If bOK Then
                TorbeVia.Desktop.ModMain.ShowMsgInfo("Done", "Thông báo")
                LoadList(s_ID)
            End If

        Catch ex As Exception
            TorbeVia.Desktop.ModMain.ShowMsg(ex.Message, "")
        End Try

    End Sub
    Private Sub DownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Download.Click
        Try
            ' Files land in FileHoadon under the application folder, which is created on first
            ' use.
            If Not System.IO.Directory.Exists(Application.StartupPath & "\FileHoadon") Then IO.Directory.CreateDirectory(Application.StartupPath & "\FileHoadon")

            Dim row As UltraGridRow = Grid.ActiveRow
            If row IsNot Nothing AndAlso row.Index <> -1 Then row.Selected = True
            If Grid.Selected.Rows.Count = 0 Then
                ShowMsg("Chưa chọn dòng nào để Download", "Thông báo")
                Exit Sub
            End If
            Dim iRow As UltraGridRow
            For Each iRow In Grid.Selected.Rows
                row = iRow 'vì row được cấu hình chọn nhiều dòng một lúc.
                Dim IsUpload As Boolean = IsNull(row.Cells("IsUpload").Value, False)
                If Not IsUpload Then
                    ShowMsg("Hóa đơn chưa được upload", "Thông báo")
                Else
                    Dim s_ID As String = row.Cells("s_ID").Value.ToString
                    Dim SoHD As String = row.Cells("SoHD").Value.ToString
                    Dim sKey As String = row.Cells("sKey").Value.ToString
                    Dim sTran As String = row.Cells("transactionID").Value.ToString
                    ' Option 0 receives the PDF as Base64 text. An empty reply or one containing
                    ' "ERR:" is shown as a message. Otherwise it is written to
                    ' FileHoadon\SoHD.pdf, overwriting an older file of the same name, and opened
                    ' with the default viewer.
                    If mbc.iOptVat = 0 Then
                        Dim p2 As String = www3.downloadInvPDFFkeyNoPayError(sKey, mbc.UID, mbc.Pwd)
                        If p2 <> "" AndAlso Not p2.Contains("ERR:") Then
                            Dim f As String = Application.StartupPath & "\" & "FileHoadon\" & SoHD & ".pdf"
                            Dim bytes As Byte()
                            bytes = Convert.FromBase64String(p2)
                            Dim fs As System.IO.FileStream
                            fs = System.IO.File.Create(f)
                            fs.Write(bytes, 0, bytes.Length)
                            fs.Flush()
                            fs.Close()
                            Diagnostics.Process.Start(f)
                        Else
                            ShowMsg(p2, "Thông báo")
                        End If
                    ElseIf mbc.iOptVat = 1 Then
                        Dim h As New HoadonVietTel()
                        h.DownloadFilePDF(s_ID)
                    ElseIf mbc.iOptVat = 2 Then
                        Dim h As New HoaDonDramevia()
                        h.DownloadFilePDF(sTran, SoHD)
                    ElseIf mbc.iOptVat = 3 Then
                        Dim h As New HoaDonHilo()
                        h.DownloadFilePDF(s_ID)
                    End If
                End If
            Next

        Catch ex As Exception
            TorbeVia.Desktop.ModMain.ShowMsg(ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' This button is shown only under HDDT with option 0, set in Load, and runs the same routine
    ''' as Ctrl+D.
    ''' </summary>
    Private Sub bntDownloadMCCQ_Click(sender As Object, e As EventArgs) Handles bntDownloadMCCQ.Click
        DownloadMaCQThue()
    End Sub


    ''' <summary>
    ''' Visibility of this menu item follows function 104's A flag in Security.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        CopyInfo()
    End Sub
End Class
