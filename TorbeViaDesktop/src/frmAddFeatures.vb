' Dialog for adding one desk feature entry (ID, key, name, level, sort position, module and
' default flag) through the business layer. Load and ClearInfo propose the next ID as the maximum
' ID plus one, and the next sort value as the largest sort for the chosen level plus one. The
' overloaded ShowDialog runs the form modally and returns the key of the last successful save.
' Each successful save clears the fields and proposes new numbers, so several entries can be added
' before closing.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmAddFeatures
    Private WithEvents b As New BPublic
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Set only after a successful insert, so the caller gets "" if nothing was saved.
    ''' </summary>
    Private keySelect As String = ""

    Public Overloads Function ShowDialog(ByVal f As Boolean) As String
        showDAL = f
        Me.ShowDialog()
        Return keySelect
    End Function

    Private Sub frmAddFeatures_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        ' Selecting index 1 fills cboLevel.Text, which the next line parses with CInt.
        cboLevel.SelectedIndex = 1

        Dim sort = b.getIDSort(CInt(cboLevel.Text))
        Dim id = b.getIDMax()

        ' If the highest stored ID is 41, the form proposes 42.
        txtID.Text = id + 1
        txtIDSort.Text = sort + 1
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Save() = True Then
            ShowMsgInfoMultiLang("Lưu thành công.", 10)
            ClearInfo()
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub ClearInfo()
        txtID.Text = ""
        txtKey.Text = ""
        txtName.Text = ""

        ' Repeats the Load steps so the next entry starts from fresh proposed numbers.
        cboLevel.SelectedIndex = 1
        cboModule.SelectedIndex = 0

        Dim sort = b.getIDSort(CInt(cboLevel.Text))
        Dim id = b.getIDMax()

        txtID.Text = id + 1
        txtIDSort.Text = sort + 1

        txtKey.Focus()
    End Sub
    Private Function SetInfo() As MPR_ConfigMyDeskDetail
        Dim dtl As New MPR_ConfigMyDeskDetail

        dtl.s_ID = txtID.Text
        dtl.s_Key = txtKey.Text
        dtl.s_Name = txtName.Text
        dtl.Uplevel = cboLevel.Text
        dtl.i_IDSort = txtIDSort.Text
        dtl.isDefault = chDefault.Checked

        ' Maps list position to a module code. An index outside 0–8 leaves s_ModuleID unset.
        If cboModule.SelectedIndex = 0 Then
            dtl.s_ModuleID = "Home"
        ElseIf cboModule.SelectedIndex = 1 Then
            dtl.s_ModuleID = "DM"
        ElseIf cboModule.SelectedIndex = 2 Then
            dtl.s_ModuleID = "KH"
        ElseIf cboModule.SelectedIndex = 3 Then
            dtl.s_ModuleID = "MH"
        ElseIf cboModule.SelectedIndex = 4 Then
            dtl.s_ModuleID = "BH"
        ElseIf cboModule.SelectedIndex = 5 Then
            dtl.s_ModuleID = "NV"
        ElseIf cboModule.SelectedIndex = 6 Then
            dtl.s_ModuleID = "TT"
        ElseIf cboModule.SelectedIndex = 7 Then
            dtl.s_ModuleID = "BC"
        ElseIf cboModule.SelectedIndex = 8 Then
            dtl.s_ModuleID = "HT"
        End If

        Return dtl
    End Function
    Private Function Save() As Boolean
        Dim dtl = SetInfo()
        If Not b.InsertModuleConfigMyDesk(dtl) Then Return False
        keySelect = dtl.s_Key
        Return True
    End Function

    Private Sub cboLevel_ValueChanged(sender As Object, e As EventArgs) Handles cboLevel.ValueChanged
        Dim sort = b.getIDSort(CInt(cboLevel.Text))
        ' Changing the level re-proposes the next sort value within that level.
        txtIDSort.Text = sort + 1
    End Sub
End Class
