' Drives the product form's dropdowns. FillUnitDefault turns the product's unit list into three
' separate tables for the order, import and in-stock default-unit combos. Each combo's
' ValueChanged handler writes the chosen unit back as a flag on that same list, which is the
' GridUnit data source, and then reloads the grid. The group, object and two color lookups treat a
' row valued "-1" as a request to open a create dialog, then rebind and select the new code. The
' remaining helpers convert and compare image bytes, and filter the group list as the user types.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports getDataSocket
Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one table per combo, each with a "None" row at ordinal -1 and then one row per unit.
    ''' Each combo then starts on the unit whose flag is set, or on -1 if no flag is set. For units
    ''' with ordinals 1, 2 and 3 where only unit 2 has b_DefaultOrders, cboOrder shows None, 1, 2
    ''' and 3, with 2 selected. A Nothing list changes nothing. An empty list hides the group but
    ''' still binds the None-only tables.
    ''' </summary>
    Private Sub FillUnitDefault(ByVal ArrUnit As IList(Of MPR_Product_Units))
        If ArrUnit Is Nothing Then Exit Sub
        If ArrUnit.Count = 0 Then
            cboImport.DataSource = Nothing
            cboOrder.DataSource = Nothing
            cboInstock.DataSource = Nothing
            Me.grbUnitDefault.Visible = False
            Me.cboImport.Visible = False
            Me.cboOrder.Visible = False
            Me.cboInstock.Visible = False
            Me.Label18.Visible = False
            Me.Label19.Visible = False
            Me.Label21.Visible = False
        Else
            Me.grbUnitDefault.Visible = True
            Me.cboImport.Visible = True
            Me.cboOrder.Visible = True
            Me.cboInstock.Visible = True
            Me.Label18.Visible = True
            Me.Label19.Visible = True
            Me.Label21.Visible = True
        End If
        ' Each combo gets its own table, so the selection in one combo does not share a binding
        ' position with the others.
        Dim tb As New DataTable
        Dim tb_import As New DataTable
        Dim tb_instock As New DataTable
        tb.Columns.Add("i_Ordinal", GetType(Double))
        tb.Columns.Add("s_Unit", GetType(String))
        tb_import.Columns.Add("i_Ordinal", GetType(Double))
        tb_import.Columns.Add("s_Unit", GetType(String))

        tb_instock.Columns.Add("i_Ordinal", GetType(Double))
        tb_instock.Columns.Add("s_Unit", GetType(String))

        Dim defautOrder As Double = -1
        Dim defautimport As Double = -1
        Dim defautinstock As Double = -1
        Dim r As DataRow = tb.NewRow
        r("i_Ordinal") = -1
        r("s_Unit") = "None"
        tb.Rows.Add(r)

        Dim ri As DataRow = tb_import.NewRow
        ri("i_Ordinal") = -1
        ri("s_Unit") = "None"
        tb_import.Rows.Add(ri)

        Dim rs As DataRow = tb_instock.NewRow
        rs("i_Ordinal") = -1
        rs("s_Unit") = "None"
        tb_instock.Rows.Add(rs)

        ' If more than one unit carries the same flag, the last one in list order becomes the
        ' default.
        For Each G As MPR_Product_Units In ArrUnit
            If G.b_DefaultImport Then defautimport = G.i_Ordinal
            If G.b_DefaultInstock Then defautinstock = G.i_Ordinal
            If G.b_DefaultOrders Then defautOrder = G.i_Ordinal

            Dim r1 As DataRow = tb.NewRow
            r1("i_Ordinal") = G.i_Ordinal
            r1("s_Unit") = G.s_Unit
            tb.Rows.Add(r1)

            Dim ri1 As DataRow = tb_import.NewRow
            ri1("i_Ordinal") = G.i_Ordinal
            ri1("s_Unit") = G.s_Unit
            tb_import.Rows.Add(ri1)

            Dim rs2 As DataRow = tb_instock.NewRow
            rs2("i_Ordinal") = G.i_Ordinal
            rs2("s_Unit") = G.s_Unit
            tb_instock.Rows.Add(rs2)
        Next
        cboOrder.DisplayMember = "s_Unit"
        cboOrder.ValueMember = "i_Ordinal"
        cboOrder.DataSource = tb
        cboOrder.Value = defautOrder

        cboImport.DisplayMember = "s_Unit"
        cboImport.ValueMember = "i_Ordinal"
        cboImport.DataSource = tb_import
        cboImport.Value = defautimport

        cboInstock.DisplayMember = "s_Unit"
        cboInstock.ValueMember = "i_Ordinal"
        cboInstock.DataSource = tb_instock
        cboInstock.Value = defautinstock
    End Sub
    ''' <summary>
    ''' Returns True when the two byte arrays differ and False when both are Nothing or match byte
    ''' for byte. If only one side is Nothing, they count as different. For {1,2} against {1,3}, the
    ''' lengths match and index 1 differs, so the result is True.
    ''' </summary>
    Private Function NotEqualImage(ByVal image1() As Byte, ByVal image2() As Byte) As Boolean
        If Not image1 Is Nothing And Not image2 Is Nothing Then
            If image1.Length <> image2.Length Then Return True
            For i As Integer = 0 To image1.Length - 1
                If image1(i) <> image2(i) Then Return True
            Next
        Else
            If Not image1 Is Nothing Then Return True
            If Not image2 Is Nothing Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Saves in the image's RawFormat, so a JPEG that was loaded from bytes is encoded back as JPEG
    ''' rather than converted to another format.
    ''' </summary>
    Private Function getArrByte(ByVal IM As Image) As Byte()
        Dim ms As New MemoryStream
        IM.Save(ms, IM.RawFormat)
        Dim bytes As Byte() = ms.ToArray()
        ms.Close()
        Return bytes
    End Function
    ''' <summary>
    ''' Lets the user pick an image file and shows it in the given picture box. Cancel, an empty
    ''' name or a missing file leave the box unchanged.
    ''' </summary>
    Private Sub OpenImage2(ByVal PIM As Infragistics.Win.UltraWinEditors.UltraPictureBox)
        Dim kq As New OpenFileDialog()
        kq.Title = ModMain.TextMultiLang(m_Lang, "Chọn file nội dung", 163)
        kq.Filter = "Image Files(*.PNG;*.JPG;*.JPEG;*.JPE;*.JFIF)|*.PNG;*.JPG;*.JPEG;*.JPE;*.JFIF"
        kq.FilterIndex = 1
        kq.FileName = ""
        Dim dr As DialogResult = kq.ShowDialog()
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim pathfile As String = kq.FileName
        If pathfile = "" Then Exit Sub
        If Not IO.File.Exists(pathfile) Then
            Exit Sub
        End If
        ' FileShare.ReadWrite allows the file to be read even while another process has it open
        ' for writing. The bytes are copied into memory so the file can be closed before the image
        ' is built.
        Dim file As FileStream = New FileStream(pathfile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim ArrBye As Byte() = New Byte(CInt(file.Length) - 1) {}
        file.Read(ArrBye, 0, CInt(file.Length))
        file.Close()
        Dim mstream As System.IO.MemoryStream
        mstream = New System.IO.MemoryStream(ArrBye)
        ' Image.FromStream reads from its stream for as long as the image lives, so the memory
        ' stream is not closed here.
        PIM.Image = Image.FromStream(mstream)
        mstream = Nothing
    End Sub
    ''' <summary>
    ''' Returns Nothing for a Nothing array. Otherwise it decodes the bytes, leaving the memory
    ''' stream open for the same reason as in OpenImage2.
    ''' </summary>
    Private Function toImage(ByVal ArrByte As Byte()) As Image
        If ArrByte Is Nothing Then Return Nothing
        Dim mstream As System.IO.MemoryStream
        mstream = New System.IO.MemoryStream(ArrByte)
        Return Image.FromStream(mstream)
    End Function

    ''' <summary>
    ''' Hides every column and then shows only the name and the group ID. The first row, which the
    ''' close-up handler treats as the "-1" create entry when present, gets a LightCyan background.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If Me.cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        If cboGroup.Rows.Count > 0 Then
            Me.cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' A value of "-1" means the user chose the create-new row. Only a user whose right for
    ''' function 9 has A set may open FrmNewProductGroup. A non-empty returned code reloads the
    ''' groups and selects that code. An empty code clears the selection, so "-1" does not stay
    ''' selected.
    ''' </summary>
    Private Sub cboGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(Me.cboGroup, "")
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        If cboGroup.Value = "-1" Then
            Dim p As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 9)
            If p.A = False Then
                ModMain.ShowMsg(ModMain.m_MsgNotPermitUseThisFun, ModMain.m_MsgCaption)
                Exit Sub
            End If
            Dim Frm As New FrmNewProductGroup
            Dim Code As String = Frm.ShowDialog(True)
            If Not Code = "" Then
                cboGroup.DataSource = cls.getListGroup()
                cboGroup.Value = Code
            Else
                cboGroup.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboOrder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboOrder.InitializeLayout
        If Me.cboOrder.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
    End Sub

    ''' <summary>
    ''' Keeps exactly one b_DefaultOrders flag in sync with the combo. Choosing None (-1) clears
    ''' every flag. Choosing ordinal 2 sets the flag on unit 2 and clears it on all other units. The
    ''' list is reassigned and the grid reloaded, because the flags change on the objects and not
    ''' through the grid. If setting Value in FillUnitDefault raises this event, duplicate flags
    ''' collapse to that single unit.
    ''' </summary>
    Private Sub cboOrder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrder.ValueChanged
        If cboOrder.Value Is Nothing Then Exit Sub
        Dim ArrUnit As IList(Of MPR_Product_Units) = GridUnit.DataSource
        If ArrUnit.Count = 0 Then Exit Sub
        ' The combo value comes from a Double column, while i_Ordinal is converted to Double below
        ' so the two compare as numbers.
        Dim newUnitDefault As Double = cboOrder.Value()
        If newUnitDefault = -1 Then
            For Each R As MPR_Product_Units In ArrUnit
                R.b_DefaultOrders = False
            Next
            GridUnit.DataSource = ArrUnit
            GridUnit.Rows.Refresh(RefreshRow.ReloadData)
            Exit Sub
        End If
        For Each R As MPR_Product_Units In ArrUnit
            If Convert.ToDouble(R.i_Ordinal) = newUnitDefault Then
                R.b_DefaultOrders = True
            Else
                R.b_DefaultOrders = False
            End If
        Next
        GridUnit.DataSource = ArrUnit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
    End Sub
    Private Sub cboImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboImport.InitializeLayout
        If Me.cboImport.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
    End Sub

    ''' <summary>
    ''' Works the same way as cboOrder_ValueChanged, but for the b_DefaultImport flag.
    ''' </summary>
    Private Sub cboImport_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImport.ValueChanged
        If cboImport.Value Is Nothing Then Exit Sub
        Dim ArrUnit As IList(Of MPR_Product_Units) = GridUnit.DataSource
        If ArrUnit.Count = 0 Then Exit Sub
        Dim newUnitDefault As Double = cboImport.Value()
        If newUnitDefault = -1 Then
            For Each R As MPR_Product_Units In ArrUnit
                R.b_DefaultImport = False
            Next
            GridUnit.DataSource = ArrUnit
            GridUnit.Rows.Refresh(RefreshRow.ReloadData)
            Exit Sub
        End If
        For Each R As MPR_Product_Units In ArrUnit
            If Convert.ToDouble(R.i_Ordinal) = newUnitDefault Then
                R.b_DefaultImport = True
            Else
                R.b_DefaultImport = False
            End If
        Next
        GridUnit.DataSource = ArrUnit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub cboInstock_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboInstock.InitializeLayout
        If Me.cboInstock.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
    End Sub

    ''' <summary>
    ''' Works the same way as cboOrder_ValueChanged, but for the b_DefaultInstock flag.
    ''' </summary>
    Private Sub cboInstock_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInstock.ValueChanged
        If cboInstock.Value Is Nothing Then Exit Sub
        Dim ArrUnit As IList(Of MPR_Product_Units) = GridUnit.DataSource
        If ArrUnit.Count = 0 Then Exit Sub
        Dim newUnitDefault As Double = cboInstock.Value()
        If newUnitDefault = -1 Then
            For Each R As MPR_Product_Units In ArrUnit
                R.b_DefaultInstock = False
            Next
            GridUnit.DataSource = ArrUnit
            GridUnit.Rows.Refresh(RefreshRow.ReloadData)
            Exit Sub
        End If
        For Each R As MPR_Product_Units In ArrUnit
            If Convert.ToDouble(R.i_Ordinal) = newUnitDefault Then
                R.b_DefaultInstock = True
            Else
                R.b_DefaultInstock = False
            End If
        Next
        GridUnit.DataSource = ArrUnit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' Follows the same "-1" create flow as the group combo, but checks the right for function 11
    ''' and opens FrmNewObject preset to supplier rather than customer. The returned ID is selected
    ''' only if it is found in the reloaded table, so an ID the list does not contain leaves the
    ''' current value alone.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(Me.cboObject, "")
        If cboObject.Value Is Nothing Then Exit Sub
        If cboObject.Value = "" Then Exit Sub
        If cboObject.Value = "-1" Then
            Dim p As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 11)
            If p.A = False Then
                ModMain.ShowMsg(ModMain.m_MsgNotPermitUseThisFun, ModMain.m_MsgCaption)
                Exit Sub
            End If
            Dim Frm As New FrmNewObject
            Frm.chCustomer.Checked = False
            Frm.chSupplier.Checked = True
            Dim kq As String = Frm.ShowDialog(True)
            If kq <> "" Then
                Dim dt As DataTable = cls.getListObject
                cboObject.DataSource = dt
                ' Doubling single quotes keeps the DataTable.Select expression valid. For example,
                ' an ID of O'B becomes s_ID='O''B'.
                Dim r() As DataRow = dt.Select("s_ID='" & kq.Trim.Replace("'", "''") & "'")
                If r.Length > 0 Then cboObject.Value = kq
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only the name and the object ID. The ID column is first set to 60 pixels and then
    ''' auto-resized.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If Me.cboObject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60

        If cboObject.Rows.Count > 0 Then
            Me.cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Filters the group list on the text to the left of the caret rather than the whole text. With
    ''' "Shoes" typed and the caret after the third letter, the filter becomes [DisplayMember] like
    ''' '%Sho%', which matches any row containing "Sho". A caret at position 0 gives an empty
    ''' pattern, which matches every row.
    ''' </summary>
    Private Sub cboGroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.TextChanged
        Dim tb As TextBox = cboGroup.Textbox
        Dim dt As DataTable = cboGroup.DataSource
        If dt Is Nothing Then Exit Sub
        Dim filterText = cboGroup.Text
        If Not filterText Is Nothing Then
            filterText = Mid(filterText, 1, tb.SelectionStart)
        End If
        filterText = ModMain.ReplaceSpecialCharacter(filterText)
        Dim DisplayMember As String = cboGroup.DisplayMember
        dt.DefaultView.RowFilter = "[" & DisplayMember & "]" & " like '" & "%" & filterText.Replace("'", "''") & "%" & "'"
    End Sub

    ''' <summary>
    ''' Enter moves focus to txtNote. Any other key opens the dropdown first. Arrow keys skip the
    ''' filter call, so moving through rows does not reapply the filter. Escape clears the text
    ''' before filtering.
    ''' </summary>
    Private Sub cboGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.txtNote.Focus()
            Exit Sub
        End If
        If Not Me.cboGroup.IsDroppedDown Then
            Me.cboGroup.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cboGroup, "")
            Case Keys.Escape
                cboGroup.Text = ""
                FilterOwnerCombo(cboGroup, "")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cboGroup, "")
        End Select
    End Sub


    ''' <summary>
    ''' Follows the "-1" create flow with frmNewColor, without a permission check, and reloads the
    ''' colors from cls.getListColor.
    ''' </summary>
    Private Sub cboColor_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboColor.AfterCloseUp
        If cboColor.Value Is Nothing Then Exit Sub
        If cboColor.Value = "" Then Exit Sub
        If cboColor.Value = "-1" Then
            Dim Frm As New frmNewColor
            Dim Code As String = Frm.ShowDialog(True)
            If Not Code = "" Then
                cboColor.DataSource = cls.getListColor()
                cboColor.Value = Code
            Else
                cboColor.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboColor_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboColor.InitializeLayout
        If Me.cboColor.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboColor.Rows.Count > 0 Then
            Me.cboColor.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Works like cboColor_AfterCloseUp. It uses the same color dialog and color list, but binds
    ''' the result to cboMauSac.
    ''' </summary>
    Private Sub cboMauSac_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMauSac.AfterCloseUp
        If cboMauSac.Value Is Nothing Then Exit Sub
        If cboMauSac.Value = "" Then Exit Sub
        If cboMauSac.Value = "-1" Then
            Dim Frm As New frmNewColor
            Dim Code As String = Frm.ShowDialog(True)
            If Not Code = "" Then
                Me.cboMauSac.DataSource = cls.getListColor()
                cboMauSac.Value = Code
            Else
                cboMauSac.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboMauSac_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMauSac.InitializeLayout
        If Me.cboMauSac.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboMauSac.Rows.Count > 0 Then
            Me.cboMauSac.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Runs getProductCode on each change of the group value, including the value set after a new
    ''' group is created.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        getProductCode()
    End Sub

    ''' <summary>
    ''' There is no DataSource guard here, so the bound source is expected to contain columns named
    ''' s_ID, Ordinal and Note.
    ''' </summary>
    Private Sub cboUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboUnit.InitializeLayout
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("Ordinal").Hidden = True
        e.Layout.Bands(0).Columns("Note").Hidden = True
    End Sub
End Class
