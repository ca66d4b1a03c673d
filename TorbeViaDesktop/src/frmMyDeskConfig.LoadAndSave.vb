' Loads and saves a per-user desk configuration: a two-level grid of selectable items, plus one
' default display mode for each of nine modules (Home, DM, KH, MH, BH, NV, TT, BC, HT). The mode
' is URL, list or background image. LoadInfo fills the grid from b.GetListItem and copies each
' stored default-mode row into that module's text box, combo, picture box and radio buttons. SAVE
' goes the other way: it first clears the user's stored selections through b.DeleteMyDesk, then
' rewrites the grid choices and one default-mode record per module. Both directions share the mode
' codes 1 = URL, 2 = list and 3 = background, so they must stay in step. Images travel as byte
' arrays through toImage and getArrByte, and the grid handlers keep parent and child checkboxes
' consistent.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.IO
Partial Public Class frmMyDeskConfig
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Binds the grid, then for each default-mode row of user UID fills only the controls of the
   ''' module whose s_ModuleID matches. Rows with any other module ID are skipped. One Model
   ''' instance is reused across rows, but all five fields are reassigned on every pass, so no value
   ''' carries over from an earlier row.
   ''' </summary>
   Public Sub LoadInfo(ByVal UID As String)
      Grid1.DataSource = b.GetListItem(UID)
      ' When the user has no default-mode rows, every module control keeps whatever it already
      ' showed.
      Dim dtDef As DataTable = b.getDefaultMode_User(UID)
      If dtDef IsNot Nothing AndAlso dtDef.Rows.Count > 0 Then
         Dim Model As MPR_ConfigMyDeskDetail
         Model = New MPR_ConfigMyDeskDetail
         For Each drDef As DataRow In dtDef.Rows
            With Model
               ' IsNull supplies "" or 0 for missing columns, so a stored row with no URL clears
               ' the text box rather than leaving old text.
               .s_ModuleID = IsNull(drDef.Item("s_ModuleID"), "")
               .i_Type = IsNull(drDef.Item("i_Type"), 0)
               .s_URL = IsNull(drDef.Item("s_URL"), "")
               ' The list choice is read from column i_List into MyDeskID; SAVE writes it back
               ' through the same MyDeskID field.
               .MyDeskID = IsNull(drDef.Item("i_List"), 0)
               .im_Background = IsNull(drDef.Item("im_Background"), Nothing)
               If .s_ModuleID = "Home" Then
                  txtURL.Text = .s_URL
                  cboList.Value = .MyDeskID
                  ' Without stored image bytes the picture box is not cleared and keeps its
                  ' previous image.
                  If Not (.im_Background Is Nothing) Then
                     pic.Image = toImage(.im_Background)
                  End If
                  ' Any i_Type other than 1, 2 or 3 (for example 0 from a null column) leaves the
                  ' radio buttons as they were.
                  If .i_Type = 1 Then
                     radURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radListDisplay.Checked = True
                  ElseIf .i_Type = 3 Then
                     radBackgroundDisplay.Checked = True
                  End If
               ' Each remaining branch repeats the Home pattern with that module's own controls. A
               ' new module needs a branch here and a matching step in SAVE, using the same ID
               ' string.
               ElseIf .s_ModuleID = "DM" Then
                  txtDMURL.Text = .s_URL
                  cboDMList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picDM.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radDMURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radDMList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radDMBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "KH" Then
                  txtKHURL.Text = .s_URL
                  cboKHList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picKH.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radKHURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radKHList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radKHBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "MH" Then
                  txtMHURL.Text = .s_URL
                  cboMHList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picMH.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radMHURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radMHList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radMHBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "BH" Then
                  txtBHURL.Text = .s_URL
                  cboBHList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picBH.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radBHURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radBHList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radBHBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "NV" Then
                  txtNVURL.Text = .s_URL
                  cboNVList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picNV.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radNVURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radNVList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radNVBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "TT" Then
                  txtTTURL.Text = .s_URL
                  cboTTList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picTT.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radTTURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radTTList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radTTBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "BC" Then
                  txtBCURL.Text = .s_URL
                  cboBCList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picBC.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radBCURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radBCList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radBCBackground.Checked = True
                  End If
               ElseIf .s_ModuleID = "HT" Then
                  txtHTURL.Text = .s_URL
                  cboHTList.Value = .MyDeskID
                  If Not (.im_Background Is Nothing) Then
                     picHT.Image = toImage(.im_Background)
                  End If
                  If .i_Type = 1 Then
                     radHTURL.Checked = True
                  ElseIf .i_Type = 2 Then
                     radHTList.Checked = True
                  ElseIf .i_Type = 3 Then
                     radHTBackground.Checked = True
                  End If
               End If
            End With
         Next
      End If
   End Sub
   ''' <summary>
   ''' Opens FrmFormatLangForm without blocking, handing it the form and all nine context menus. The
   ''' array bound 8 gives slots 0 to 8, so it holds exactly nine menus.
   ''' </summary>
   Private Sub FormatLang()
      Dim Ctrl(8) As ContextMenuStrip
      Ctrl(0) = Me.ctMenu
      Ctrl(1) = Me.ContextMenuStrip1
      Ctrl(2) = Me.ContextMenuStrip2
      Ctrl(3) = Me.ContextMenuStrip3
      Ctrl(4) = Me.ContextMenuStrip4
      Ctrl(5) = Me.ContextMenuStrip5
      Ctrl(6) = Me.ContextMenuStrip6
      Ctrl(7) = Me.ContextMenuStrip7
      Ctrl(8) = Me.ContextMenuStrip8
      Dim f As New FrmFormatLangForm(Ctrl, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
      f.Show()
   End Sub
   ''' <summary>
   ''' Applies language lang through clsLang.FormatLang with the same nine-menu array as FormatLang.
   ''' A menu added to one list should be added to the other.
   ''' </summary>
   Private Sub LoadLang(ByVal lang As Integer)
      'Load ngôn ngữ
      Dim Ctrl(8) As ContextMenuStrip
      Ctrl(0) = Me.ctMenu
      Ctrl(1) = Me.ContextMenuStrip1
      Ctrl(2) = Me.ContextMenuStrip2
      Ctrl(3) = Me.ContextMenuStrip3
      Ctrl(4) = Me.ContextMenuStrip4
      Ctrl(5) = Me.ContextMenuStrip5
      Ctrl(6) = Me.ContextMenuStrip6
      Ctrl(7) = Me.ContextMenuStrip7
      Ctrl(8) = Me.ContextMenuStrip8
      clsLang.FormatLang(lang, Ctrl, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
   End Sub
   ''' <summary>
   ''' Turns stored bytes back into an Image, returning Nothing for Nothing input. The stream is
   ''' left open because an image made by Image.FromStream needs its stream for as long as the image
   ''' is used.
   ''' </summary>
   Private Function toImage(ByVal ArrByte() As Byte) As Image
      Dim IM As Image
      If ArrByte Is Nothing Then
         Return Nothing
      End If
      Dim Ms As New MemoryStream(ArrByte)
      IM = Image.FromStream(Ms)
      toImage = IM
   End Function


   ''' <summary>
   ''' Lets the user pick a JPEG file and shows it in PIM. The file is read fully into memory and
   ''' the image is built from that copy, so the file is not held open afterwards. Cancel, an empty
   ''' path or a file that no longer exists leave PIM unchanged.
   ''' </summary>
   Private Sub OpenImage(ByVal PIM As Infragistics.Win.UltraWinEditors.UltraPictureBox)
      Dim bytes() As Byte
      Dim opf As New OpenFileDialog
      opf.Title = ""
      opf.Filter = "Image Files(*.JPG;*.JPEG;*.JPE;*.JFIF)|*.JPG;*.JPEG;*.JPE;*.JFIF"
      opf.FilterIndex = 1
      opf.FileName = ""

      Dim DR As DialogResult = opf.ShowDialog()
      If DR = Windows.Forms.DialogResult.Cancel Then
         Exit Sub
      End If
      Dim PATH As String = opf.FileName
      If PATH = "" Then Exit Sub
      If Not IO.File.Exists(PATH) Then
         Exit Sub
      End If
      ' FileShare.ReadWrite allows reading a file that another program has open for writing.
      Using m As FileStream = New FileStream(PATH, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
         ReDim bytes(m.Length)
         m.Read(bytes, 0, m.Length)
      End Using
      Dim r As System.IO.MemoryStream = New System.IO.MemoryStream(bytes)

      PIM.Image = System.Drawing.Image.FromStream(r)
      r = Nothing
   End Sub

   ''' <summary>
   ''' Saves IM in its own RawFormat, so a JPEG loaded by OpenImage is stored as JPEG bytes, not
   ''' re-encoded to another format. IM must not be Nothing; SAVE checks this before calling.
   ''' </summary>
   Private Function getArrByte(ByVal IM As Image) As Byte()
      Dim ImageStream As New System.IO.MemoryStream
      IM.Save(ImageStream, IM.RawFormat)
      Dim shot As Byte() = ImageStream.ToArray
      ImageStream.Close()
      getArrByte = shot
   End Function

#Region " SAVE "
   ''' <summary>
   ''' Returns False if DeleteMyDesk fails or if any UpdateMyDesk call fails. Once the delete has
   ''' succeeded, rows written before a failing UpdateMyDesk remain written, because the function
   ''' just returns at that point.
   ''' </summary>
   Private Function SAVE() As Boolean
      ' Commits any pending edit in the active row so its isSelect value is what the loop below
      ' reads.
      If Grid1.DataSource IsNot Nothing AndAlso Grid1.ActiveRow IsNot Nothing Then
         Grid1.ActiveRow.Update()
      End If
      ' The user's stored selections are removed first, so the loop rewrites the full set instead
      ' of adding to the old one.
      If b.DeleteMyDesk(m_UIDLogin) Then
         isExist = False
         ' Every top-level row is written with its own checkbox value; child rows are written only
         ' when checked. Example: an unchecked parent with two checked children gives three
         ' writes, the parent with False and both children with True.
         For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid1.Rows
            Dim m As New MPR_ConfigMyDeskDetail
            m.UID = m_UIDLogin
            m.MyDeskID = r.Cells("s_ID").Value
            m.isSelect = r.Cells("isSelect").Value
            If Not b.UpdateMyDesk(m) Then Return False
            ' Reads ChildBands(0), so each top-level row is expected to have a child band.
            For Each r1 As Infragistics.Win.UltraWinGrid.UltraGridRow In r.ChildBands(0).Rows
               If r1.Cells("isSelect").Value = True Then
                  Dim m1 As New MPR_ConfigMyDeskDetail
                  m1.UID = m_UIDLogin
                  m1.MyDeskID = r1.Cells("s_ID").Value
                  m1.isSelect = r1.Cells("isSelect").Value
                  If Not b.UpdateMyDesk(m1) Then Return False
               End If
            Next
         Next

         ' A fresh model is built on each pass, and s_URL and im_Background are reset. That way
         ' only the field that belongs to the chosen mode carries data for that module.
         Dim Model As New MPR_ConfigMyDeskDetail
         Dim i As Integer = 1
         ' i runs from 1 to 9, one pass per module, in the same order as the branches in LoadInfo.
         While i <= 9
            Model = New MPR_ConfigMyDeskDetail
            With Model
               .UID = m_UIDLogin
               .s_URL = ""
               .im_Background = Nothing
               If i = 1 Then
                  .s_ModuleID = "Home"
                  ' If none of the module's three radio buttons is checked, i_Type keeps the new
                  ' model's default. The record is then sent with only UID, the module ID and the
                  ' reset fields.
                  If radURL.Checked Then
                     .s_URL = txtURL.Text
                     .i_Type = 1
                  ElseIf radListDisplay.Checked Then
                     ' When the combo is empty, MyDeskID is not assigned and keeps the default of
                     ' the model made for this pass.
                     If Not cboList.Value Is Nothing Then
                        .MyDeskID = cboList.Value
                     End If
                     .i_Type = 2
                  ElseIf radBackgroundDisplay.Checked Then
                     ' Background mode with an empty picture box still saves i_Type 3, with no
                     ' image bytes.
                     If Not pic.Image Is Nothing Then
                        .im_Background = getArrByte(pic.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 2 Then
                  .s_ModuleID = "DM"
                  If radDMURL.Checked Then
                     .s_URL = txtDMURL.Text
                     .i_Type = 1
                  ElseIf radDMList.Checked Then
                     If Not cboDMList.Value Is Nothing Then
                        .MyDeskID = cboDMList.Value
                     End If
                     .i_Type = 2
                  ElseIf radDMBackground.Checked Then
                     If Not picDM.Image Is Nothing Then
                        .im_Background = getArrByte(picDM.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 3 Then
                  .s_ModuleID = "KH"
                  If radKHURL.Checked Then
                     .s_URL = txtKHURL.Text
                     .i_Type = 1
                  ElseIf radKHList.Checked Then
                     If Not cboKHList.Value Is Nothing Then
                        .MyDeskID = cboKHList.Value
                     End If
                     .i_Type = 2
                  ElseIf radKHBackground.Checked Then
                     If Not picKH.Image Is Nothing Then
                        .im_Background = getArrByte(picKH.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 4 Then
                  .s_ModuleID = "MH"
                  If radMHURL.Checked Then
                     .s_URL = txtMHURL.Text
                     .i_Type = 1
                  ElseIf radMHList.Checked Then
                     If Not cboMHList.Value Is Nothing Then
                        .MyDeskID = cboMHList.Value
                     End If
                     .i_Type = 2
                  ElseIf radMHBackground.Checked Then
                     If Not picMH.Image Is Nothing Then
                        .im_Background = getArrByte(picMH.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 5 Then
                  .s_ModuleID = "BH"
                  If radBHURL.Checked Then
                     .s_URL = txtBHURL.Text
                     .i_Type = 1
                  ElseIf radBHList.Checked Then
                     If Not cboBHList.Value Is Nothing Then
                        .MyDeskID = cboBHList.Value
                     End If
                     .i_Type = 2
                  ElseIf radBHBackground.Checked Then
                     If Not picBH.Image Is Nothing Then
                        .im_Background = getArrByte(picBH.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 6 Then
                  .s_ModuleID = "NV"
                  If radNVURL.Checked Then
                     .s_URL = txtNVURL.Text
                     .i_Type = 1
                  ElseIf radNVList.Checked Then
                     If Not cboNVList.Value Is Nothing Then
                        .MyDeskID = cboNVList.Value
                     End If
                     .i_Type = 2
                  ElseIf radNVBackground.Checked Then
                     If Not picNV.Image Is Nothing Then
                        .im_Background = getArrByte(picNV.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 7 Then
                  .s_ModuleID = "TT"
                  If radTTURL.Checked Then
                     .s_URL = txtTTURL.Text
                     .i_Type = 1
                  ElseIf radTTList.Checked Then
                     If Not cboTTList.Value Is Nothing Then
                        .MyDeskID = cboTTList.Value
                     End If
                     .i_Type = 2
                  ElseIf radTTBackground.Checked Then
                     If Not picTT.Image Is Nothing Then
                        .im_Background = getArrByte(picTT.Image)
                     End If
                     .i_Type = 3
                  End If

               ElseIf i = 8 Then
                  .s_ModuleID = "BC"
                  If radBCURL.Checked Then
                     .s_URL = txtBCURL.Text
                     .i_Type = 1
                  ElseIf radBCList.Checked Then
                     If Not cboBCList.Value Is Nothing Then
                        .MyDeskID = cboBCList.Value
                     End If
                     .i_Type = 2
                  ElseIf radBCBackground.Checked Then
                     If Not picBC.Image Is Nothing Then
                        .im_Background = getArrByte(picBC.Image)
                     End If
                     .i_Type = 3
                  End If
               ElseIf i = 9 Then
                  .s_ModuleID = "HT"
                  If radHTURL.Checked Then
                     .s_URL = txtHTURL.Text
                     .i_Type = 1
                  ElseIf radHTList.Checked Then
                     If Not cboHTList.Value Is Nothing Then
                        .MyDeskID = cboHTList.Value
                     End If
                     .i_Type = 2
                  ElseIf radHTBackground.Checked Then
                     If Not picHT.Image Is Nothing Then
                        .im_Background = getArrByte(picHT.Image)
                     End If
                     .i_Type = 3
                  End If
               End If
               ' The result of UpdateDefaultMode is not checked, so a module that fails to save
               ' neither stops the loop nor makes SAVE return False.
               b.UpdateDefaultMode(Model)
            End With
            i = i + 1
         End While

      Else
         Return False
      End If
      ' sID is set to the logged-in user only when all the steps above have gone through.
      sID = m_UIDLogin
      Return True
   End Function
#End Region

#Region " Grid "
   ''' <summary>
   ''' Commits the edit first so the checkbox value read below is current. A row with a child band
   ''' copies its isSelect value to every child row. A row without a child band (a child) sets its
   ''' parent's isSelect when checked. Example: checking one child checks its parent, while
   ''' unchecking that child leaves the parent checked.
   ''' </summary>
   Private Sub Grid1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid1.CellChange
      ' Ignores changes when no row is active or the active row has index -1.
      If Grid1.ActiveRow Is Nothing OrElse Grid1.ActiveRow.Index = -1 Then
         Exit Sub
      End If
      Grid1.ActiveRow.Update()
      If Not Grid1.ActiveRow.ChildBands Is Nothing Then
         For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid1.ActiveRow.ChildBands(0).Rows
            ' The parent's value goes into each child and is committed row by row, so SAVE reads
            ' the cascaded values.
            r.Cells("isSelect").Value = CBool(Grid1.ActiveRow.Cells("isSelect").Value)
            r.Update()
         Next
      Else
         If Grid1.ActiveRow.Cells("isSelect").Value Then
            Grid1.ActiveRow.ParentRow.Cells("isSelect").Value = True
            Grid1.ActiveRow.Update()
         End If
      End If
   End Sub
   ''' <summary>
   ''' Toggles a parent row between expanded and collapsed on double-click. The toggle happens only
   ''' if Escape is still False after the Grid1_MouseDown call.
   ''' </summary>
   Private Sub Grid1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid1.DoubleClick
      Dim Escape As Boolean = False
      Grid1_MouseDown(sender, e, Escape)
      If Escape Then Exit Sub
      If Grid1.ActiveRow Is Nothing Then Exit Sub
      ' Rows without a child band are left alone, so double-clicking a child row does nothing
      ' here.
      If Not Grid1.ActiveRow.ChildBands Is Nothing Then
         If (Grid1.ActiveRow.IsExpanded) Then
            Grid1.ActiveRow.CollapseAll()
         Else
            Grid1.ActiveRow.ExpandAll()
         End If
      End If
   End Sub
   ''' <summary>
   ''' fGrid1 makes the layout run only on the first InitializeLayout; later events return at once,
   ''' so layout changes made after that are kept.
   ''' </summary>
   Private Sub Grid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid1.InitializeLayout
      If fGrid1 Then Exit Sub
      fGrid1 = True
      ' The stored grid format is applied first. The column settings below run after it, so for
      ' isSelect and s_Name they win over the stored values.
      clsuf.FormatGridFromDB(Me.Name, Grid1, m_Lang)
      Dim i As Integer

      i = 0
      ' isSelect is placed first, centred and editable on click, and can be reached with Tab.
      e.Layout.Bands(0).Columns("isSelect").Header.VisiblePosition = i
      e.Layout.Bands(0).Columns("isSelect").Hidden = False
      e.Layout.Bands(0).Columns("isSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(0).Columns("isSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(0).Columns("isSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      e.Layout.Bands(0).Columns("isSelect").Width = 60
      e.Layout.Bands(0).Columns("isSelect").TabStop = True


      i = i + 1
      ' s_Name comes second. Clicking it selects the whole row, and Tab skips it.
      e.Layout.Bands(0).Columns("s_Name").Hidden = False
      e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = i
      e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      e.Layout.Bands(0).Columns("s_Name").Width = 300
      e.Layout.Bands(0).Columns("s_Name").TabStop = False


      ' A second band exists only when the bound data has child rows. All of its columns are
      ' hidden first, then only isSelect and s_Name are shown, with the same settings as band 0.
      If e.Layout.Bands.Count > 1 Then
         Dim j As Integer
         For j = 0 To e.Layout.Bands(1).Columns.Count - 1
            e.Layout.Bands(1).Columns(j).Hidden = True
         Next

         j = 0
         e.Layout.Bands(1).Columns("isSelect").Header.VisiblePosition = j
         e.Layout.Bands(1).Columns("isSelect").Hidden = False
         e.Layout.Bands(1).Columns("isSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
         e.Layout.Bands(1).Columns("isSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
         e.Layout.Bands(1).Columns("isSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
         e.Layout.Bands(1).Columns("isSelect").Width = 60
         e.Layout.Bands(1).Columns("isSelect").TabStop = True


         j = j + 1
         e.Layout.Bands(1).Columns("s_Name").Hidden = False
         e.Layout.Bands(1).Columns("s_Name").Header.VisiblePosition = j
         e.Layout.Bands(1).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
         e.Layout.Bands(1).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
         e.Layout.Bands(1).Columns("s_Name").Width = 300
         e.Layout.Bands(1).Columns("s_Name").TabStop = False


      End If

      ' Row border colour and the alternate-row background (from m_sysColor) are set for all rows.
      Grid1.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
      Grid1.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
   End Sub

#End Region
End Class
