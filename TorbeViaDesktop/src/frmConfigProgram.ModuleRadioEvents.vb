' Keeps five groups of source-selection radio buttons (DM, KH, MH, BH, NV) in step with each
' group's companion controls: a URL text box, a list combo and a picture box. Every Click handler
' in a group runs the same three-way test on the group's Checked states rather than on the sender,
' so clicking any button in a group gives the same result for a given selection. That result
' unlocks both input controls, shows the picture only for the Background choice, and marks the
' idle input by giving it a Transparent back colour while the active one gets Color.Empty. The KH,
' MH, BH and NV groups also have CheckedChanged handlers that set ReadOnly and picture visibility
' from one button's state; these fire on both checking and unchecking, and where both they and a
' Click handler run for one change, the handler that runs last decides the ReadOnly values. The DM
' group has only Click handlers.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the whole DM group, not the sender, so being the URL button's handler makes no
    ''' difference; if no DM button is checked, no branch matches and every control keeps its
    ''' current state.
    ''' </summary>
    Private Sub radDMURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDMURL.Click
        ' URL choice: the text box gets Color.Empty so its default background applies, and the
        ' list is tinted Transparent; both stay editable.
        If radDMURL.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Empty


        ElseIf radDMList.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Empty
            txtDMURL.Appearance.BackColor = Color.Transparent

            ' The count check keeps Rows(0) from being read when the list has no rows; with rows
            ' present the first one is activated, so choosing List always starts from the first
            ' entry.
            If cboDMList.Rows.Count > 0 Then
                cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked Then
            ' Background is the only branch that shows picDM, and it tints both input controls
            ' Transparent while leaving them editable.
            picDM.Visible = True
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Same body as radDMURL_Click; keeping the three DM Click handlers identical is what makes the
    ''' outcome independent of which button raised the event, so a change to one must be copied to
    ''' the others.
    ''' </summary>
    Private Sub radDMList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDMList.Click
        If radDMURL.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Empty


        ElseIf radDMList.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Empty
            txtDMURL.Appearance.BackColor = Color.Transparent

            If cboDMList.Rows.Count > 0 Then
                cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked Then
            picDM.Visible = True
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' The Handles clause ties this to radDMBackground.Click; the method name itself plays no part
    ''' in the wiring.
    ''' </summary>
    Private Sub radDMBackgroundDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDMBackground.Click
        If radDMURL.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Empty


        ElseIf radDMList.Checked Then
            picDM.Visible = False
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Empty
            txtDMURL.Appearance.BackColor = Color.Transparent

            If cboDMList.Rows.Count > 0 Then
                cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked Then
            picDM.Visible = True
            cboDMList.ReadOnly = False
            txtDMURL.ReadOnly = False
            cboDMList.Appearance.BackColor = Color.Transparent
            txtDMURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub


    ''' <summary>
    ''' Runs whenever radKHURL gains or loses its check. Checked: text box editable, picture hidden,
    ''' list read-only. Unchecked: text box read-only, picture shown, list editable. Switching from
    ''' URL to List therefore fires this with Checked False as well as radKHList_CheckedChanged with
    ''' Checked True, and the later of the two sets the final values.
    ''' </summary>
    Private Sub radKHURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHURL.CheckedChanged
        txtKHURL.ReadOnly = (radKHURL.Checked = False)
        picKH.Visible = (radKHURL.Checked = False)
        cboKHList.ReadOnly = (radKHURL.Checked = True)

    End Sub

    ''' <summary>
    ''' While radKHList is checked, this makes both the list and the text box read-only and hides
    ''' the picture; once it is cleared, both become editable and the picture shows. The Click
    ''' handlers set both ReadOnly flags to False in every branch, so if one runs after this, the
    ''' lock does not last.
    ''' </summary>
    Private Sub radKHList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHList.CheckedChanged
        cboKHList.ReadOnly = (radKHList.Checked = True)
        picKH.Visible = (radKHList.Checked = False)
        txtKHURL.ReadOnly = (radKHList.Checked = True)
    End Sub

    ''' <summary>
    ''' Inverse visibility rule to the other two KH handlers: the picture is shown and both inputs
    ''' are read-only exactly while radKHBackground is checked, and everything is editable with the
    ''' picture hidden once it is cleared.
    ''' </summary>
    Private Sub radKHBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHBackground.CheckedChanged
        picKH.Visible = (radKHBackground.Checked = True)
        txtKHURL.ReadOnly = (radKHBackground.Checked = True)
        cboKHList.ReadOnly = (radKHBackground.Checked = True)
    End Sub


    ''' <summary>
    ''' KH counterpart of radDMURL_Click with the same three branches, the same colours and the same
    ''' first-row activation for the list.
    ''' </summary>
    Private Sub radKHURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHURL.Click
        If radKHURL.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Empty


        ElseIf radKHList.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Empty
            txtKHURL.Appearance.BackColor = Color.Transparent

            ' Guards an empty cboKHList, where index 0 would be out of range.
            If cboKHList.Rows.Count > 0 Then
                cboKHList.Rows(0).Activate()
            End If
        ElseIf radKHBackground.Checked Then
            ' Only this branch sets picKH visible, which agrees with
            ' radKHBackground_CheckedChanged, but here both inputs stay editable whereas that
            ' handler makes them read-only.
            picKH.Visible = True
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Identical to radKHURL_Click; each button's Click runs the full group test, so the three KH
    ''' handlers must stay in step.
    ''' </summary>
    Private Sub radKHList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHList.Click
        If radKHURL.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Empty


        ElseIf radKHList.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Empty
            txtKHURL.Appearance.BackColor = Color.Transparent

            If cboKHList.Rows.Count > 0 Then
                cboKHList.Rows(0).Activate()
            End If
        ElseIf radKHBackground.Checked Then
            picKH.Visible = True
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Bound to radKHBackground.Click; when no button in the group is checked, this handler changes
    ''' nothing.
    ''' </summary>
    Private Sub radKHBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKHBackground.Click
        If radKHURL.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Empty


        ElseIf radKHList.Checked Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Empty
            txtKHURL.Appearance.BackColor = Color.Transparent

            If cboKHList.Rows.Count > 0 Then
                cboKHList.Rows(0).Activate()
            End If
        ElseIf radKHBackground.Checked Then
            picKH.Visible = True
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Worked trace: selecting MH List after URL gives this handler Checked False (txtMHURL
    ''' read-only, picMH shown, cboMHList editable) and radMHList_CheckedChanged Checked True (both
    ''' inputs read-only, picMH hidden); whichever runs second wins, so picMH ends hidden only if
    ''' the List handler is last.
    ''' </summary>
    Private Sub radMHURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHURL.CheckedChanged
        txtMHURL.ReadOnly = (radMHURL.Checked = False)
        picMH.Visible = (radMHURL.Checked = False)
        cboMHList.ReadOnly = (radMHURL.Checked = True)

    End Sub

    ''' <summary>
    ''' Locks cboMHList and txtMHURL together while radMHList is checked and frees both when it is
    ''' cleared; picMH visibility is the inverse of the Checked value.
    ''' </summary>
    Private Sub radMHList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHList.CheckedChanged
        cboMHList.ReadOnly = (radMHList.Checked = True)
        picMH.Visible = (radMHList.Checked = False)
        txtMHURL.ReadOnly = (radMHList.Checked = True)
    End Sub

    ''' <summary>
    ''' Checked: picMH shown and both inputs locked; unchecked: picMH hidden and both unlocked,
    ''' which can override the visibility set by the other MH CheckedChanged handlers depending on
    ''' event order.
    ''' </summary>
    Private Sub radMHBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHBackground.CheckedChanged
        picMH.Visible = (radMHBackground.Checked = True)
        txtMHURL.ReadOnly = (radMHBackground.Checked = True)
        cboMHList.ReadOnly = (radMHBackground.Checked = True)
    End Sub


    ''' <summary>
    ''' MH colour scheme: the input in use keeps Color.Empty and the idle one is given
    ''' Color.Transparent, while Background tints both.
    ''' </summary>
    Private Sub radMHURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHURL.Click
        If radMHURL.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty


        ElseIf radMHList.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent

            If cboMHList.Rows.Count > 0 Then
                cboMHList.Rows(0).Activate()
            End If
        ElseIf radMHBackground.Checked Then
            picMH.Visible = True
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Bound to radMHList.Click but branches on the group state exactly as radMHURL_Click does.
    ''' </summary>
    Private Sub radMHList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHList.Click
        If radMHURL.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty


        ElseIf radMHList.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent

            If cboMHList.Rows.Count > 0 Then
                cboMHList.Rows(0).Activate()
            End If
        ElseIf radMHBackground.Checked Then
            picMH.Visible = True
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' The Background branch shows picMH yet leaves txtMHURL and cboMHList writable, so after a
    ''' click both can still be edited while the picture is displayed.
    ''' </summary>
    Private Sub radMHBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHBackground.Click
        If radMHURL.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty


        ElseIf radMHList.Checked Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent

            If cboMHList.Rows.Count > 0 Then
                cboMHList.Rows(0).Activate()
            End If
        ElseIf radMHBackground.Checked Then
            picMH.Visible = True
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' A single comparison drives all three properties, so txtBHURL.ReadOnly and cboBHList.ReadOnly
    ''' always differ here and picBH.Visible always equals txtBHURL.ReadOnly.
    ''' </summary>
    Private Sub radBHURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHURL.CheckedChanged
        txtBHURL.ReadOnly = (radBHURL.Checked = False)
        picBH.Visible = (radBHURL.Checked = False)
        cboBHList.ReadOnly = (radBHURL.Checked = True)

    End Sub

    ''' <summary>
    ''' Hooked to radBHList.CheckedChanged by its Handles clause; both ReadOnly flags follow
    ''' radBHList.Checked and picBH.Visible is their negation.
    ''' </summary>
    Private Sub radBHListDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHList.CheckedChanged
        cboBHList.ReadOnly = (radBHList.Checked = True)
        picBH.Visible = (radBHList.Checked = False)
        txtBHURL.ReadOnly = (radBHList.Checked = True)
    End Sub

    ''' <summary>
    ''' Hooked to radBHBackground.CheckedChanged; all three properties simply equal
    ''' radBHBackground.Checked.
    ''' </summary>
    Private Sub radBHBackgroundDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHBackground.CheckedChanged
        picBH.Visible = (radBHBackground.Checked = True)
        txtBHURL.ReadOnly = (radBHBackground.Checked = True)
        cboBHList.ReadOnly = (radBHBackground.Checked = True)
    End Sub


    ''' <summary>
    ''' Like its siblings, this branches on the group state, so it also applies the List or
    ''' Background layout if one of those buttons is the checked one when it runs.
    ''' </summary>
    Private Sub radBHURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHURL.Click
        If radBHURL.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty


        ElseIf radBHList.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent

            ' With an empty cboBHList nothing is activated and only the colours and ReadOnly flags
            ' change.
            If cboBHList.Rows.Count > 0 Then
                cboBHList.Rows(0).Activate()
            End If
        ElseIf radBHBackground.Checked Then
            picBH.Visible = True
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Copy of radBHURL_Click bound to radBHList.Click.
    ''' </summary>
    Private Sub radBHList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHList.Click
        If radBHURL.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty


        ElseIf radBHList.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent

            If cboBHList.Rows.Count > 0 Then
                cboBHList.Rows(0).Activate()
            End If
        ElseIf radBHBackground.Checked Then
            picBH.Visible = True
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Copy of radBHURL_Click bound to radBHBackground.Click.
    ''' </summary>
    Private Sub radBHBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHBackground.Click
        If radBHURL.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty


        ElseIf radBHList.Checked Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent

            If cboBHList.Rows.Count > 0 Then
                cboBHList.Rows(0).Activate()
            End If
        ElseIf radBHBackground.Checked Then
            picBH.Visible = True
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Comparing Checked with True or False just yields the Boolean or its negation; for example,
    ''' Checked True gives txtNVURL.ReadOnly False, picNV.Visible False and cboNVList.ReadOnly True.
    ''' </summary>
    Private Sub radNVURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVURL.CheckedChanged
        txtNVURL.ReadOnly = (radNVURL.Checked = False)
        picNV.Visible = (radNVURL.Checked = False)
        cboNVList.ReadOnly = (radNVURL.Checked = True)
    End Sub

    ''' <summary>
    ''' Both inputs are read-only and picNV hidden while radNVList is checked; clearing it makes
    ''' both editable and shows picNV.
    ''' </summary>
    Private Sub radNVList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVList.CheckedChanged
        cboNVList.ReadOnly = (radNVList.Checked = True)
        picNV.Visible = (radNVList.Checked = False)
        txtNVURL.ReadOnly = (radNVList.Checked = True)
    End Sub

    ''' <summary>
    ''' All three properties take the value of radNVBackground.Checked, the reverse of the picture
    ''' rule in the URL and List handlers above.
    ''' </summary>
    Private Sub radNVBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVBackground.CheckedChanged
        picNV.Visible = (radNVBackground.Checked = True)
        txtNVURL.ReadOnly = (radNVBackground.Checked = True)
        cboNVList.ReadOnly = (radNVBackground.Checked = True)
    End Sub


    ''' <summary>
    ''' The URL branch tints cboNVList Transparent and gives txtNVURL Color.Empty; the List branch
    ''' swaps those two colours and activates row 0; Background tints both and shows picNV.
    ''' </summary>
    Private Sub radNVURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVURL.Click
        If radNVURL.Checked Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Empty


        ElseIf radNVList.Checked Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Empty
            txtNVURL.Appearance.BackColor = Color.Transparent

            If cboNVList.Rows.Count > 0 Then
                cboNVList.Rows(0).Activate()
            End If
        ElseIf radNVBackground.Checked Then
            picNV.Visible = True
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

    ''' <summary>
    ''' Copy of radNVURL_Click bound to radNVList.Click.
    ''' </summary>
    Private Sub radNVList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVList.Click
        If radNVURL.Checked Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Empty


        ElseIf radNVList.Checked Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Empty
            txtNVURL.Appearance.BackColor = Color.Transparent

            ' Row activation happens only in this List branch, so moving to URL or Background
            ' leaves whichever row was last active.
            If cboNVList.Rows.Count > 0 Then
                cboNVList.Rows(0).Activate()
            End If
        ElseIf radNVBackground.Checked Then
            picNV.Visible = True
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent


        End If
    End Sub

End Class
