' Builds and checks settings on the program configuration form. SaveDefaultMode first commits
' pending edits in Grid1, then replaces the stored public defaults from the grid rows, then writes
' one home-screen record for each of nine modules. Each module's record takes a URL, a list or a
' background image, depending on which of its radio buttons is checked. Images enter through
' OpenImage and leave as bytes from getArrByte. The remaining routines validate the exchange
' formula and email, open website and mail links, save the print bar table, and preview generated
' code patterns.
Imports TorbeVia.TransHQ.ModMain
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Ulti
Imports System.IO
Imports vbBarCode.UL
Imports Infragistics.Win
Imports System.Text.RegularExpressions

Imports Microsoft.Office.Interop
Imports System.Web.Mail
Imports System.Drawing.Printing

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False as soon as a delete or a left-panel update fails, so a failure partway leaves
    ''' only the rows already written after the delete.
    ''' </summary>
    Private Function SaveDefaultMode() As Boolean
        ' Commits the edit still open in the active row; without this, a value just typed in a
        ' cell would not be read back from Cells below.
        If Not Grid1.DataSource Is Nothing AndAlso Not Grid1.ActiveRow Is Nothing Then
            CType(Grid1.ActiveRow, Infragistics.Win.UltraWinGrid.UltraGridRow).Update()
        End If
        ' The existing public defaults are deleted first, and every grid row is then written
        ' again, so rows no longer in the grid do not stay stored.
        If Not b.DeletePublicDefault() Then
            Return False
        Else
            isExist = False
            ' Every top-level row is written whatever its isDefault value, while a child row in
            ' the first child band is written only when its isDefault is True.
            For Each R As UltraWinGrid.UltraGridRow In Grid1.Rows
                Dim m As New MPR_ConfigMyDeskDetail
                m.s_Key = R.Cells("s_Key").Value
                m.isDefault = R.Cells("isDefault").Value
                If Not b.UpdatePublicDefault_Left(m) Then
                    Return False
                Else
                    For Each RC As UltraWinGrid.UltraGridRow In R.ChildBands(0).Rows
                        If RC.Cells("isDefault").Value = True Then
                            Dim mc As New MPR_ConfigMyDeskDetail
                            mc.s_Key = RC.Cells("s_Key").Value
                            mc.isDefault = RC.Cells("isDefault").Value
                            If Not b.UpdatePublicDefault_Left(mc) Then
                                Return False
                            End If
                        End If
                    Next
                End If
            Next

            ' One object is reused for all nine modules. UID, background, URL and list are reset at
            ' the top of each pass so one module's image, address or list does not carry into the
            ' next.
            Dim ml As New MPR_ConfigMyDeskDetail
            'Home
            For Num As Integer = 1 To 9
                ml.UID = m_UIDLogin
                ml.im_Background = Nothing
                ml.s_URL = ""
                ' MyDeskID stays 0 when a module uses list mode but nothing is picked or the
                ' picked value is -1.
                ml.MyDeskID = 0

                ' i_Type records the chosen mode for the module: 1 for URL, 2 for list, 3 for
                ' background image. The same pattern repeats for modules 2 to 9 with their own
                ' controls.
                If Num = 1 Then
                    ml.s_ModuleID = "Home"
                    If Me.radURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radListDisplay.Checked = True Then
                        'HomeList
                        If Not Me.cboList.Value Is Nothing AndAlso Me.cboList.Value <> -1 Then
                            ml.MyDeskID = Me.cboList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radBackgroundDisplay.Checked = True Then
                        'HomeBackground
                        If Not Me.pic.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.pic.Image)
                        End If

                        ml.i_Type = 3
                    End If
                ElseIf Num = 2 Then
                    ml.s_ModuleID = "DM"
                    If Me.radDMURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtDMURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radDMList.Checked = True Then
                        'HomeList
                        If Not Me.cboDMList.Value Is Nothing AndAlso Me.cboDMList.Value <> -1 Then
                            ml.MyDeskID = Me.cboDMList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radDMBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picDM.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picDM.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 3 Then
                    ml.s_ModuleID = "KH"
                    If Me.radKHURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtKHURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radKHList.Checked = True Then
                        'HomeList
                        If Not Me.cboKHList.Value Is Nothing AndAlso Me.cboKHList.Value <> -1 Then
                            ml.MyDeskID = Me.cboKHList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radKHBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picKH.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picKH.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 4 Then
                    ml.s_ModuleID = "MH"
                    If Me.radMHURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtMHURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radMHList.Checked = True Then
                        'HomeList
                        If Not Me.cboMHList.Value Is Nothing AndAlso Me.cboMHList.Value <> -1 Then
                            ml.MyDeskID = Me.cboMHList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radMHBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picMH.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picMH.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 5 Then
                    ml.s_ModuleID = "BH"
                    If Me.radBHURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtBHURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radBHList.Checked = True Then
                        'HomeList
                        If Not Me.cboBHList.Value Is Nothing AndAlso Me.cboBHList.Value <> -1 Then
                            ml.MyDeskID = Me.cboBHList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radBHBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picBH.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picBH.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 6 Then
                    ml.s_ModuleID = "NV"
                    If Me.radNVURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtNVURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radNVList.Checked = True Then
                        'HomeList
                        If Not Me.cboNVList.Value Is Nothing AndAlso Me.cboNVList.Value <> -1 Then
                            ml.MyDeskID = Me.cboNVList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radNVBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picNV.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picNV.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 7 Then
                    ml.s_ModuleID = "TT"
                    If Me.radTTURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtTTURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radTTList.Checked = True Then
                        'HomeList
                        If Not Me.cboTTList.Value Is Nothing AndAlso Me.cboTTList.Value <> -1 Then
                            ml.MyDeskID = Me.cboTTList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radTTBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picTT.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picTT.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 8 Then
                    ml.s_ModuleID = "BC"
                    If Me.radBCURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtBCURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radBCList.Checked = True Then
                        'HomeList
                        If Not Me.cboBCList.Value Is Nothing AndAlso Me.cboBCList.Value <> -1 Then
                            ml.MyDeskID = Me.cboBCList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radBCBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picBC.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picBC.Image)
                        End If
                        ml.i_Type = 3
                    End If
                ElseIf Num = 9 Then
                    ml.s_ModuleID = "HT"
                    If Me.radHTURL.Checked = True Then
                        'HomeURL
                        ml.s_URL = Me.txtHTURL.Text
                        ml.i_Type = 1
                    ElseIf Me.radHTList.Checked = True Then
                        'HomeList
                        If Not Me.cboHTList.Value Is Nothing AndAlso Me.cboHTList.Value <> -1 Then
                            ml.MyDeskID = Me.cboHTList.Value
                        End If
                        ml.i_Type = 2
                    ElseIf Me.radHTBackground.Checked = True Then
                        'HomeBackground
                        If Not Me.picHT.Image Is Nothing Then
                            ml.im_Background = getArrByte(Me.picHT.Image)
                        End If
                        ml.i_Type = 3
                    End If
                End If
                ' Each of the nine passes writes its record before the next pass resets ml.
                b.UpdateDefaultMode_Center(ml)
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing for a null array. The MemoryStream is left open because an Image built by
    ''' Image.FromStream needs its stream for as long as the image is used.
    ''' </summary>
    Private Function toImage(ByVal ArrByte() As Byte) As Image
        If ArrByte Is Nothing Then Return Nothing
        Dim MS As New MemoryStream(ArrByte)
        Return Image.FromStream(MS)
    End Function
    ''' <summary>
    ''' Reads the chosen file fully into memory and builds the image from a MemoryStream, so the
    ''' picture box does not hold the file open. Cancel, an empty file name or a file that no longer
    ''' exists leave the current image unchanged.
    ''' </summary>
    Private Sub OpenImage(ByVal PIM As UltraWinEditors.UltraPictureBox)
        Dim [OF] As New OpenFileDialog
        [OF].Title = TextMultiLang(m_Lang, "Chọn file nội dung", 163)
        [OF].Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
        [OF].FilterIndex = 1
        [OF].FileName = ""
        Dim r As DialogResult = [OF].ShowDialog()
        If r = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            Dim filesource As String = [OF].FileName
            If filesource = "" Then Exit Sub
            If Not System.IO.File.Exists(filesource) Then Exit Sub
            Dim arrB() As Byte
            ' FileShare.ReadWrite lets the file be opened even while another process has it open
            ' for writing.
            Dim F As New System.IO.FileStream(filesource, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Try
                ReDim arrB(0 To F.Length)
                F.Read(arrB, 0, F.Length)
            Finally
                F.Close()
            End Try
            Dim ms As New MemoryStream(arrB)
            PIM.Image = System.Drawing.Image.FromStream(ms)
            ms = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Writes the logo as Logo.jpg in the current working directory and opens it with the shell's
    ''' default handler. Any error is swallowed, so nothing happens when there is no image or the
    ''' save fails.
    ''' </summary>
    Private Sub SaveIMG()
        Try
            If pic1.Image Is Nothing Then Exit Sub
            Dim IM As Image = pic1.Image
            IM.Save("Logo.jpg")
            Process.Start("Logo.jpg")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each side is capped on its own, at 400 wide and 300 high, with no aspect ratio kept. For
    ''' example, 800x200 becomes 400x200 and 300x900 becomes 300x300. The width and height arguments
    ''' are always overwritten. If the source file is missing or a step fails it returns an empty
    ''' string.
    ''' </summary>
    Public Function ImageResize(ByVal strImageSrcPath As String, ByVal strImageDesPath As String, Optional ByVal intWidth As Integer = 0, Optional ByVal intHeight As Integer = 0) As String
        Dim objImage As Image = Nothing
        Try
            If Not File.Exists(strImageSrcPath) Then Return ""
            objImage = Image.FromFile(strImageSrcPath)
            If objImage.Width > 400 Then
                intWidth = 400
            Else
                intWidth = objImage.Width
            End If
            If objImage.Height > 300 Then
                intHeight = 300
            Else
                intHeight = objImage.Height
            End If

            Dim objBitmap As New Bitmap(objImage, intWidth, intHeight)
            ' The format is read before objImage is disposed, so the output keeps the source
            ' file's encoding.
            Dim fmt As System.Drawing.Imaging.ImageFormat = objImage.RawFormat
            ' Image.FromFile keeps the file locked until the image is disposed. The dispose must
            ' come before the delete below when the source and destination paths are the same.
            objImage.Dispose()
            objImage = Nothing

            ' When the image is resized in place, the original file is removed so the bitmap can
            ' be saved under the same name.
            If strImageSrcPath = strImageDesPath Then File.Delete(strImageSrcPath)
            objBitmap.Save(strImageDesPath, fmt)
            objBitmap.Dispose()
            Return strImageDesPath
        Catch ex As Exception
            If Not objImage Is Nothing Then objImage.Dispose()
            Return ""
        End Try

    End Function
    ''' <summary>The stored logo gets the same 400x300 caps as ImageResize.</summary>
    Private Function ResizeImage(ByVal arr As Byte()) As Byte()
        ' The input array is returned unchanged when both sides already fit, so small images are
        ' not encoded again. For example, 1000x200 becomes 400x200 in the source format, while
        ' 300x250 comes back as the same array.
        Using ms As New MemoryStream(arr), objImage As Image = Image.FromStream(ms)
            If objImage.Width <= 400 AndAlso objImage.Height <= 300 Then Return arr
            Dim fmt As System.Drawing.Imaging.ImageFormat = objImage.RawFormat
            Using objBitmap As New Bitmap(objImage, Math.Min(objImage.Width, 400), Math.Min(objImage.Height, 300)), msOut As New MemoryStream()
                objBitmap.Save(msOut, fmt)
                Return msOut.ToArray()
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Saves with the image's own RawFormat, so the bytes stay in the encoding the image was loaded
    ''' from, for example PNG stays PNG. SaveDefaultMode stores these bytes as module backgrounds.
    ''' </summary>
    Private Function getArrByte(ByVal IM As Image) As Byte()
        Dim MS As New MemoryStream()
        IM.Save(MS, IM.RawFormat)
        Dim arrB() As Byte = MS.ToArray
        MS.Close()
        Return arrB
    End Function

    ''' <summary>
    ''' The print bar rows are deleted and then the whole grid table is written again. If the delete
    ''' fails, nothing is written and the function returns the default False.
    ''' </summary>
    Private Function SavePrintBar() As Boolean
        If bCfg.Delete_PrintBar Then
            ' Refresh runs before the DataSource table is read for the update.
            Me.GridPrintBar.Refresh()
            Return bCfg.Update_PrintBar(CType(Me.GridPrintBar.DataSource, DataTable))
        End If
    End Function

    ''' <summary>
    ''' Validates the column count and the operator formula, showing a message and focusing the
    ''' offending box on the first failure. The column count must be numeric and from 2 to 5.
    ''' </summary>
    Private Function CheckMethodExchange() As Boolean
        If Me.txtSoCot.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập số cột qui đổi !", 1025)
            Me.txtSoCot.Focus()
            Return False
        End If

        If Me.txtSoCot.Text.Trim <> "" Then
            If Not IsNumeric(Me.txtSoCot.Text) OrElse CDbl(Me.txtSoCot.Text) < 2 Or CDbl(Me.txtSoCot.Text) > 5 Then
                ShowMsgMultiLang("Số cột tối thiểu cho công thức qui đổi là 2 và tối đa là 5 !", 1026)
                Me.txtSoCot.Focus()
                Return False
            End If
        End If

        Dim m_CongThuc As String = Me.txtCongthuc.Text.Trim
        Dim CheckOneMethod As String = ""
        If m_CongThuc = "" Then
            ShowMsgMultiLang("Nhập công thức qui đổi !", 1027)
            Me.txtCongthuc.Focus()
            Return False
        End If

        If m_CongThuc <> "" Then
            ' A formula longer than one symbol must have exactly one fewer symbol than the column
            ' count. For example, with 4 columns "+-*" passes and "+-" fails, because 2 is less
            ' than 4 - 1. A single symbol skips this length check.
            If m_CongThuc.Length > 1 Then
                If m_CongThuc.Length >= CDbl(Me.txtSoCot.Text) Or m_CongThuc.Length < CDbl(Me.txtSoCot.Text) - 1 Then
                    ShowMsgMultiLang("Số lượng ký hiệu công thức không hợp lệ. Vui lòng xem hướng dẫn !", 1028)
                    Me.txtCongthuc.Focus()
                    Return False
                End If
            End If

            If m_CongThuc.IndexOf(" ") <> -1 Then
                ShowMsgMultiLang("Không được nhập khoảng trắng giữa các phép toán !", 1029)
                Me.txtCongthuc.Focus()
                Return False
            End If

            ' Every character must be one of + - * /, so letters, digits or brackets are rejected.
            For i As Integer = 0 To m_CongThuc.Length - 1
                CheckOneMethod = m_CongThuc.Substring(i, 1)
                If Not (CheckOneMethod = "+" Or CheckOneMethod = "-" Or CheckOneMethod = "*" Or CheckOneMethod = "/") Then
                    ShowMsgMultiLang("Công thức nhập không đúng. Vui lòng xem hướng dẫn !", 1030)
                    Me.txtCongthuc.Focus()
                    Return False
                End If
            Next
        End If


        Return True
    End Function

    Private Sub T_AddPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddPic1.Click
        OpenImage(Me.pic1)
    End Sub

    Private Sub T_DeletePic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeletePic1.Click
        Me.pic1.Image = Nothing
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        OpenImage(Me.pic1)
    End Sub


    ''' <summary>
    ''' The grid is reloaded for the logged-in user only when the add dialog returns a non-empty
    ''' result.
    ''' </summary>
    Private Sub T_AddIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddIndex.Click
        Dim f As New frmAddFeatures
        Dim result As String = f.ShowDialog(False)
        If result <> "" Then
            Me.Grid1.DataSource = b.GetListItem(m_UIDLogin)
        End If
    End Sub

    Private Sub LinkLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLogo.Click
        OpenImage(pic1)
    End Sub



    Private Sub LinkWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkWeb.Click
        If Me.txtWebsite.Text.Trim = "" Then
            Exit Sub
        End If

        Dim m_link As String = ""
        If Strings.Left(Me.txtWebsite.Text, 4) <> "http" Then
            m_link = "http://" & Me.txtWebsite.Text
        Else
            m_link = Me.txtWebsite.Text
        End If
        ' Starting the process hands the link to the shell. A failure is shown as a message, and
        ' focus returns to the website box.
        Try
            Dim p As New Process
            p.StartInfo.FileName = m_link
            p.Start()
            LinkWeb.LinkVisited = True
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
            Me.txtWebsite.Focus()
        End Try
    End Sub

    Private Sub LinkEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkEmail.Click
        ' IsEmail already shows the message and focuses the box on a bad address, so here the
        ' handler only exits.
        If IsEmail(Me.txtEmail.Text) = False Then
            Exit Sub
        End If

        Dim p As New Process
        ' The same address is placed in the to, cc and bcc fields of the mailto link, with a fixed
        ' subject and body.
        p.StartInfo.FileName = "mailto:" & Me.txtEmail.Text & "?subject=Hello&cc=" & Me.txtEmail.Text & " &bcc=" & Me.txtEmail.Text & "&body=welcome"
        p.Start()
        LinkEmail.LinkVisited = True
    End Sub

    Public Function IsEmail(ByVal Email As String) As Boolean

        Dim strPattern As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
        Dim strRegNew As Regex = New Regex(strPattern)
        If strRegNew.IsMatch(Email) = True Then
            Return True
        Else
            ShowMsgMultiLang("Địa chỉ Email không hợp lệ!", 81)
            Me.txtEmail.Focus()
            Return False
        End If
    End Function

    ''' <summary>
    ''' A blank box is not checked. For other text, the only effect is the message and focus change
    ''' inside IsEmail.
    ''' </summary>
    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
        If Me.txtEmail.Text.Trim = "" Then Exit Sub
        If Not IsEmail(txtEmail.Text) Then

        End If
    End Sub

    ''' <summary>
    ''' Previews the first generated code for the chosen pattern in a message box. The number part
    ''' is the count of characters, with zeros before a final "1". For example, 4 gives "0001".
    ''' </summary>
    Private Sub btnTestOb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestOb.Click
        'kiem tra ky tu khai bao
        If Not ChAutoOb.Checked Then
            MsgBox("")
            Exit Sub
        End If
        If Not IsNumeric(Me.TxtLenOb.Text) Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.TxtLenOb.Focus()
            Exit Sub
        End If
        ' A count below 1 is rejected, so the loops below always start from a one-character "1".
        If CInt(Me.TxtLenOb.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.TxtLenOb.Focus()
            Exit Sub
        End If

        Dim s0 As String = ""
        Dim s As String = ""

        Select Case CmbtypeOb.SelectedIndex
            Case 0
                s = "1"
                For i As Integer = 1 To CInt(Me.TxtLenOb.Text) - 1
                    s = "0" & s
                Next
                s0 = s
            Case 1
                s = "1"
                For i As Integer = 1 To CInt(Me.TxtLenOb.Text) - 1
                    s = "0" & s
                Next
                ' Position index 1 puts the group code placeholder before the number, and any
                ' other index puts it after. With 3 characters this gives "Ma_nhom001" or
                ' "001Ma_nhom".
                If cmbPosOb.SelectedIndex = 1 Then
                    s0 = "Ma_nhom" & s
                Else
                    s0 = s & "Ma_nhom"
                End If
            Case 2
                s = "1"
                For i As Integer = 1 To CInt(Me.TxtLenOb.Text) - 1
                    s = "0" & s
                Next
                ' Here the typed prefix text takes the placeholder's place, with the same
                ' before-or-after rule.
                If cmbPosOb.SelectedIndex = 1 Then
                    s0 = txtPrefixOb.Text & s
                Else
                    s0 = s & txtPrefixOb.Text
                End If
        End Select
        ' A type index outside 0 to 2 leaves s0 empty, so an empty box is shown.
        MsgBox(s0)

    End Sub

    ''' <summary>
    ''' Same preview as btnTestOb, but with two pattern types; type 1 uses the typed prefix text.
    ''' With a count of 2, a blank prefix gives "01".
    ''' </summary>
    Private Sub btntestEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntestEmp.Click
        'kiem tra ky tu khai bao
        If Not ChAutoEm.Checked Then
            MsgBox("")
            Exit Sub
        End If

        If Not IsNumeric(Me.TxtLenEm.Text) Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.TxtLenEm.Focus()
            Exit Sub
        End If
        If CInt(Me.TxtLenEm.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.TxtLenEm.Focus()
            Exit Sub
        End If

        Dim s0 As String = ""
        Dim s As String = ""

        ' Any other type index leaves s0 empty, so the message box shows nothing.
        Select Case CmbTypeEm.SelectedIndex
            Case 0
                s = "1"
                For i As Integer = 1 To CInt(Me.TxtLenEm.Text) - 1
                    s = "0" & s
                Next
                s0 = s
            Case 1
                s = "1"
                For i As Integer = 1 To CInt(Me.TxtLenEm.Text) - 1
                    s = "0" & s
                Next
                If cmbPosEm.SelectedIndex = 1 Then
                    s0 = txtPrefixEm.Text & s
                Else
                    s0 = s & txtPrefixEm.Text
                End If
        End Select
        MsgBox(s0)

    End Sub
End Class
