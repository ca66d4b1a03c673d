' Sets up the order report form's switches for choosing several objects or several products, and
' loads product groups for the chosen branch. Each switch button's caption holds its state: "..."
' means off and "XXX" means a multi-selection is active. Turning a switch on opens a selection
' dialog. Only when that dialog returns True does it disable the single-choice controls and set
' both the form flag and the matching flag on cls. Turning it off clears both flags and re-enables
' those controls, and changing the branch reloads the group list through LoadGroup.
Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

    Private Sub btnMultiObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiObject.Click
        If Me.btnMultiObject.Text = "..." Then
            Dim f As New frmOptionSelectObject
            Dim rs As Boolean = f.ShowForm(True)
            If rs = True Then
                Me.CmbObject.Enabled = False
                Me.cboObjectGroup.Enabled = False


                ' rs is always True here, so this line sets the flag on.
                Me.IsOptionObj = rs
                Me.btnMultiObject.Text = "XXX"
                Me.cls.IsObjSelectOption = True

            End If
        Else
            Me.cls.IsObjSelectOption = False

            Me.btnMultiObject.Text = "..."
            Me.IsOptionObj = False
            Me.CmbObject.Enabled = True
            Me.cboObjectGroup.Enabled = True

        End If

    End Sub

    Private Sub bntSelectOptPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelectOptPro.Click
        If Me.bntSelectOptPro.Text = "..." Then
            Dim f As New frmOptionSelectProduct
            Dim rs As Boolean = f.ShowForm()
            If rs = True Then

                Me.IsOptionPro = rs
                Me.bntSelectOptPro.Text = "XXX"
                Me.cls.IsProSelectOption = True
                SetEnablePro(False)
            End If
        Else
            Me.IsOptionPro = False
            Me.bntSelectOptPro.Text = "..."
            Me.cls.IsProSelectOption = False
            SetEnablePro(True)
            ' After re-enabling the product controls, this replays the function list's selection
            ' handler with the current lstFunc selection.
            Me.lstFunc_SelectedIndexChanged(Me.lstFunc, New System.EventArgs)
        End If
        Me.bntSelectOptPro.Enabled = True
    End Sub

    Private Sub cbobranch_InitializeLayout_1(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
        Dim i As Integer
        ' Hides every column first and then shows only s_Name, so the dropdown lists branch names
        ' while its value still comes from the row.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cbobranch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
        LoadGroup()
    End Sub

    Private Sub LoadGroup()
        ' When no branch is selected, "-" is passed to getList2 instead of a branch value.
        Dim sValue As String = "-"
        If cbobranch.Value Is Nothing = False Then
            sValue = CStr(cbobranch.Value)
        End If
        Dim group As New TorbeVia.BLL.BProductGroup
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"
        Dim dt As DataTable = group.getList2(sValue)
        ' The "select all" row with an empty s_ID is added only when there are two or more groups.
        ' With one group it stays the sole entry.
        If dt Is Nothing = False AndAlso dt.Rows.Count > 1 Then
            Dim dr As DataRow = dt.NewRow
            dr.Item("s_ID") = ""
            dr.Item("s_Name") = ModMain.m_SelectAll
            dt.Rows.InsertAt(dr, 0)
        End If
        cmbGroup.DataSource = dt
        ' Activates the first row, which is the "select all" row whenever one was inserted. An
        ' empty list clears both the value and the text.
        If cmbGroup.Rows.Count > 0 Then
            cmbGroup.Rows(0).Activated = True
        Else
            cmbGroup.Value = Nothing
            cmbGroup.Text = ""
        End If
    End Sub

    Private Sub chDeposit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDeposit.CheckedChanged

    End Sub
End Class
