' A modal dialog that adds or edits product units of measure in a list the caller owns. Use the
' constructor that takes the list, because saving reads arrUnit to check for duplicates and
' appends new units to it. ShowDialog with a unit switches to edit mode, fills the fields, changes
' that same object in place and returns it. With Nothing, each save appends a new unit and clears
' the form for another entry, and the call returns Nothing. Checking a default flag on the saved
' unit clears that flag on the other units in the list.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class FrmNewUnit
    Private arrUnit As IList(Of MPR_Product_Units)
    ''' <summary>
    ''' Set only in ShowDialog and never reset, so once a unit has been passed in, the form stays in
    ''' edit mode.
    ''' </summary>
    Private fEdit As Boolean = False
    ''' <summary>
    ''' In edit mode, the caller's own unit object; in add mode it stays Nothing, so ShowDialog
    ''' returns Nothing.
    ''' </summary>
    Private unit As MPR_Product_Units
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    'Create the instance
    Public Sub New(ByVal m_arrUnit As IList(Of MPR_Product_Units))
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        arrUnit = m_arrUnit
        'Add any initialization after the InitializeComponent() call
    End Sub
#End Region

    ''' <summary>
    ''' When isLockName is True, only the conversion quantity box is disabled; the unit name stays
    ''' editable.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal u As MPR_Product_Units, ByVal isLockName As Boolean) As MPR_Product_Units
        unit = u
        If Not u Is Nothing Then
            fEdit = True
        End If
        If fEdit = True Then
            txtUnit.Text = u.s_Unit
            txtConvertQuantity.Enabled = Not isLockName
            ' "#,##0.####" gives group separators and up to four decimals, so 1234.5 shows as
            ' "1,234.5", matching the pattern the ValueChanged handler applies.
            txtConvertQuantity.Text = Format(u.f_ConvertedQuantity, "#,##0.####")
            txtgiaban.Text = Format(u.Giaban, "#,##0.####")
            txtNote.Text = u.s_Note
            chImport.Checked = u.b_DefaultImport
            chOrder.Checked = u.b_DefaultOrders
            chStore.Checked = u.b_DefaultInstock
            btnSave.Text = "Cập nhật"
        End If
        ' Blocks until the form closes; a save in edit mode closes it, while add mode stays open
        ' for more entries.
        Me.ShowDialog()
        Return unit
    End Function
    Private Sub FrmNewUnit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtUnit.Select()
    End Sub


    Private Sub FrmNewUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 saves, Escape closes without saving, and Ctrl+L opens the language format editor for
        ' this form.
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.Control Then
            If e.KeyCode = Keys.L Then Call FormatLang()
        End If
    End Sub
    ''' <summary>
    ''' Resets the fields after an add so the next unit can be typed straight away.
    ''' </summary>
    Private Sub ClearInfo()
        txtUnit.Text = ""
        txtConvertQuantity.Text = 0
        txtgiaban.Text = 0
        txtNote.Text = ""
        chImport.Checked = False
        chOrder.Checked = False
        chStore.Checked = False
        txtUnit.Focus()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        ModMain.clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the bad field; only zero
    ''' quantity is rejected, so negative values pass, and the sale price is not checked here.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtUnit.Text.Trim = "" Then
            ModMain.ShowMsgMultiLang("Nhập tên đơn vị tính !", 1393)
            txtUnit.Focus()
            Return False
        End If
        If txtUnit.Text.Trim = "-1" Then
            ModMain.ShowMsgMultiLang("Tên đơn vị tính không hợp lệ !", 283)
            txtUnit.Focus()
            Return False
        End If
        If txtConvertQuantity.Text = "" Then
            ModMain.ShowMsgMultiLang("Nhập tỉ lệ qui đổi so với đơn vị chính !", 1396)
            txtConvertQuantity.Focus()
            Return False
        End If
        If Not IsNumeric(txtConvertQuantity.Text) Then
            ModMain.ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            txtConvertQuantity.Focus()
            Return False
        End If
        ' For example "0.0000" is numeric but converts to 0 and is refused.
        If CDbl(txtConvertQuantity.Text) = 0 Then
            ModMain.ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            txtConvertQuantity.Focus()
            Return False
        End If

        Return True
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not CheckOK() Then Exit Sub
        If fEdit Then
            For Each u As MPR_Product_Units In arrUnit
                ' The match ignores case and surrounding spaces, so " box " clashes with "Box";
                ' skipping the unit's own ordinal lets a unit keep its own name.
                If u.s_Unit.Trim.ToUpper = txtUnit.Text.Trim.ToUpper And u.i_Ordinal <> unit.i_Ordinal Then
                    ModMain.ShowMsgMultiLang("Đơn vị tính đã tồn tại !", 980)
                    Exit Sub
                End If
            Next

            ' The name is stored as typed, without trimming.
            unit.s_Unit = txtUnit.Text
            unit.f_ConvertedQuantity = CDbl(txtConvertQuantity.Text)
            unit.s_Note = txtNote.Text
            unit.b_DefaultImport = chImport.Checked
            unit.b_DefaultOrders = chOrder.Checked
            unit.b_DefaultInstock = chStore.Checked
            ' A price that is not numeric is skipped, leaving the old price.
            If IsNumeric(txtgiaban.Text) Then unit.Giaban = CDbl(txtgiaban.Text)
            ' A checked default is cleared on every other unit so the edited unit alone holds it;
            ' unchecking leaves other units untouched.
            For Each m As MPR_Product_Units In arrUnit
                If m.i_Ordinal <> unit.i_Ordinal Then
                    If unit.b_DefaultImport = True Then m.b_DefaultImport = False
                    If unit.b_DefaultInstock = True Then m.b_DefaultInstock = False
                    If unit.b_DefaultOrders = True Then m.b_DefaultOrders = False
                End If
            Next
            Me.Close()
        Else
            For Each u As MPR_Product_Units In arrUnit
                If u.s_Unit.Trim.ToUpper = txtUnit.Text.Trim.ToUpper Then
                    ModMain.ShowMsgMultiLang("Đơn vị tính đã tồn tại !", 980)
                    Exit Sub
                End If
            Next
            Dim unit As New MPR_Product_Units
            unit.s_Unit = txtUnit.Text
            unit.f_ConvertedQuantity = CDbl(txtConvertQuantity.Text)
            unit.s_Note = txtNote.Text
            unit.b_DefaultImport = chImport.Checked
            unit.b_DefaultOrders = chOrder.Checked
            unit.b_DefaultInstock = chStore.Checked
            ' The new ordinal is the count before adding, e.g. 3 when three units already exist.
            unit.i_Ordinal = arrUnit.Count
            If IsNumeric(txtgiaban.Text) Then unit.Giaban = CDbl(txtgiaban.Text)
            ' Runs before Add, so the new unit's own flags are not cleared.
            For Each m As MPR_Product_Units In arrUnit
                If unit.b_DefaultImport = True Then m.b_DefaultImport = False
                If unit.b_DefaultInstock = True Then m.b_DefaultInstock = False
                If unit.b_DefaultOrders = True Then m.b_DefaultOrders = False
            Next
            arrUnit.Add(unit)
            ClearInfo()
        End If
    End Sub

    Private Sub txtUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnit.KeyDown
        If e.KeyCode = Keys.Enter Then txtConvertQuantity.Focus()
    End Sub

    Private Sub txtConvertQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConvertQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub

    ''' <summary>
    ''' Shared by both numeric boxes; if KeyAscii is 0 after the helper call, the keystroke is
    ''' marked handled and not entered.
    ''' </summary>
    Private Sub txtConvertQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConvertQuantity.KeyPress, txtgiaban.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtConvertQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConvertQuantity.ValueChanged, txtgiaban.ValueChanged
        clsu.UltraTextBox_Change("#,##0.####", sender)
    End Sub

    Private Sub FrmNewUnit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any language other than 1 reapplies captions through LoadLang before the colour, title
        ' and icon are set.
        If Not m_Lang = 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub
End Class
