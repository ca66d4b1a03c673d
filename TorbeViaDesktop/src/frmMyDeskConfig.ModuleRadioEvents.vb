' Keeps six display sections of the configuration form (KH, MH, BH, NV, TT, BC) in step with their
' radio buttons. Each section picks one of three sources: a typed URL in a text box, a row from a
' grid combo list, or a picture box. Every section uses its own trio of controls with the same
' mapping: the chosen source is editable or shown, and the other two are read-only or hidden.
' CheckedChanged handlers set ReadOnly and Visible from the raising radio's own state. Click
' handlers read all three radios of the group and also set back colours and the active combo row.
Imports System.Data.SqlClient
Imports TorbeVia.TransDB
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.common
Imports TorbeVia.TransHQ
Partial Public Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

#Region "DISPLAY KH"
    ''' <summary>
    ''' Ignores sender. It tests the group's three radios in URL, list, background order and applies
    ''' the first branch whose radio is checked. If none is checked, no property changes.
    ''' </summary>
    Private Sub radKHList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHList.Click
        ' URL mode makes only the text box editable. The inactive combo is painted transparent,
        ' and the text box colour is reset to Color.Empty, the unset value, so its normal back
        ' colour shows again.
        If radKHURL.Checked = True Then
            picKH.Visible = False
            cboKHList.ReadOnly = True
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Empty
        ElseIf radKHList.Checked = True Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = True
            cboKHList.Appearance.BackColor = Color.Empty
            txtKHURL.Appearance.BackColor = Color.Transparent
            ' The Count check stops Rows(0) from being indexed on an empty list. Otherwise the
            ' first row becomes the active one, so list mode always starts on an entry, even one
            ' the user had moved away from.
            If cboKHList.Rows.Count > 0 Then cboKHList.Rows(0).Activate()
        ElseIf radKHBackground.Checked = True Then
            picKH.Visible = True
            cboKHList.ReadOnly = True
            txtKHURL.ReadOnly = True
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body as radKHList_Click. Clicking either radio leaves the KH controls in the same state
    ''' for the same Checked values, so any change to one branch has to be copied into the other.
    ''' </summary>
    Private Sub radKHBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHBackground.Click
        If radKHURL.Checked = True Then
            picKH.Visible = False
            cboKHList.ReadOnly = True
            txtKHURL.ReadOnly = False
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Empty
        ElseIf radKHList.Checked = True Then
            picKH.Visible = False
            cboKHList.ReadOnly = False
            txtKHURL.ReadOnly = True
            cboKHList.Appearance.BackColor = Color.Empty
            txtKHURL.Appearance.BackColor = Color.Transparent
            If cboKHList.Rows.Count > 0 Then cboKHList.Rows(0).Activate()
        ElseIf radKHBackground.Checked = True Then
            picKH.Visible = True
            cboKHList.ReadOnly = True
            txtKHURL.ReadOnly = True
            cboKHList.Appearance.BackColor = Color.Transparent
            txtKHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

#End Region
#Region "DISPLAY MH"
    ''' <summary>
    ''' A switch between radios raises CheckedChanged for the radio being unchecked and for the one
    ''' being checked. Where both handlers set the same property, the value from whichever runs
    ''' later stays until a Click handler reapplies all three.
    ''' </summary>
    Private Sub radMHURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHURL.CheckedChanged

        ' IIf returns Object, so each assignment relies on implicit conversion back to Boolean.
        ' Both branches are constants, so IIf evaluating both arguments has no side effect here.
        txtMHURL.ReadOnly = IIf(radMHURL.Checked = False, True, False)
        ' Worked values when checked: text ReadOnly False, picture hidden, combo ReadOnly True.
        ' When unchecked: text ReadOnly True, picture shown and combo editable, a mix that lasts
        ' only until another handler for the group sets these properties.
        picMH.Visible = IIf(radMHURL.Checked = False, True, False)
        cboMHList.ReadOnly = IIf(radMHURL.Checked = True, True, False)

    End Sub
    ''' <summary>
    ''' Mirrors the URL handler with the combo as the editable control. Checked leaves only the
    ''' combo editable. Unchecked locks the combo, unlocks the text box and shows the picture.
    ''' </summary>
    Private Sub radMHList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHList.CheckedChanged
        cboMHList.ReadOnly = IIf(radMHList.Checked = True, False, True)
        picMH.Visible = IIf(radMHList.Checked = True, False, True)
        txtMHURL.ReadOnly = IIf(radMHList.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' Checked locks both inputs and shows the picture. Unchecked hides the picture and leaves both
    ''' inputs editable. Back colours are not touched by any CheckedChanged handler here, so a
    ''' Checked change without a click keeps the previous colours.
    ''' </summary>
    Private Sub radMHBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMHBackground.CheckedChanged
        picMH.Visible = IIf(radMHBackground.Checked = True, True, False)
        txtMHURL.ReadOnly = IIf(radMHBackground.Checked = True, True, False)
        cboMHList.ReadOnly = IIf(radMHBackground.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' The three MH Click handlers share one body and choose by the radios' Checked states rather
    ''' than by sender. A click therefore also overwrites whatever mix the two CheckedChanged
    ''' handlers left behind.
    ''' </summary>
    Private Sub radMHURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMHURL.Click
        If radMHURL.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty
        ElseIf radMHList.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent
            ' Guarded so an empty MH list is skipped rather than indexed. Each list-mode click
            ' moves activation back to row 0.
            If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Activate()
        ElseIf radMHBackground.Checked = True Then
            picMH.Visible = True
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body as radMHURL_Click. The branch depends on which MH radio is checked, not on this
    ''' radio being the sender.
    ''' </summary>
    Private Sub radMHList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMHList.Click
        If radMHURL.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty
        ElseIf radMHList.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent
            ' Row 0 is activated only when the list has rows. With zero rows the combo is still
            ' unlocked, but no row is active.
            If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Activate()
        ElseIf radMHBackground.Checked = True Then
            picMH.Visible = True
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body as the other MH Click handlers. With radMHBackground checked, only the picture box
    ''' ends up visible and both inputs are transparent and read-only.
    ''' </summary>
    Private Sub radMHBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMHBackground.Click
        If radMHURL.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = False
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Empty
        ElseIf radMHList.Checked = True Then
            picMH.Visible = False
            cboMHList.ReadOnly = False
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Empty
            txtMHURL.Appearance.BackColor = Color.Transparent
            If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Activate()
        ElseIf radMHBackground.Checked = True Then
            picMH.Visible = True
            cboMHList.ReadOnly = True
            txtMHURL.ReadOnly = True
            cboMHList.Appearance.BackColor = Color.Transparent
            txtMHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
#End Region
#Region "DISPLAY BH"
    ''' <summary>
    ''' BH follows the MH pattern. A checked URL radio yields txtBHURL ReadOnly False, picBH hidden
    ''' and cboBHList ReadOnly True, and the reverse when it is unchecked.
    ''' </summary>
    Private Sub radBHURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHURL.CheckedChanged
        txtBHURL.ReadOnly = IIf(radBHURL.Checked = False, True, False)
        picBH.Visible = IIf(radBHURL.Checked = False, True, False)
        cboBHList.ReadOnly = IIf(radBHURL.Checked = True, True, False)

    End Sub
    ''' <summary>
    ''' The method name differs from the control's name. The Handles clause binds it to
    ''' radBHList.CheckedChanged, so the method name has no effect on which radio drives it.
    ''' </summary>
    Private Sub radBHListDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHList.CheckedChanged
        cboBHList.ReadOnly = IIf(radBHList.Checked = True, False, True)
        picBH.Visible = IIf(radBHList.Checked = True, False, True)
        txtBHURL.ReadOnly = IIf(radBHList.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' Bound to radBHBackground through Handles despite its name. Checked shows picBH and locks
    ''' both inputs, and unchecked hides picBH and unlocks both.
    ''' </summary>
    Private Sub radBHBackgroundDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBHBackground.CheckedChanged
        picBH.Visible = IIf(radBHBackground.Checked = True, True, False)
        txtBHURL.ReadOnly = IIf(radBHBackground.Checked = True, True, False)
        cboBHList.ReadOnly = IIf(radBHBackground.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' The three BH Click handlers share this body. Because the URL branch is tested first, if more
    ''' than one radio reported Checked, the URL layout would win over the other two.
    ''' </summary>
    Private Sub radBHURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBHURL.Click
        If radBHURL.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty
        ElseIf radBHList.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent
            ' Activates the first BH row only when one exists, so an empty list does not fail
            ' here.
            If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Activate()
        ElseIf radBHBackground.Checked = True Then
            picBH.Visible = True
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Identical to radBHURL_Click. Selecting the list radio reaches the second branch, unlocking
    ''' cboBHList and resetting its colour to Color.Empty.
    ''' </summary>
    Private Sub radBHList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBHList.Click
        If radBHURL.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty
        ElseIf radBHList.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent
            If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Activate()
        ElseIf radBHBackground.Checked = True Then
            picBH.Visible = True
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Identical to the other BH Click handlers. Any change to the BH layout rules must be repeated
    ''' in all three, plus the matching CheckedChanged handlers.
    ''' </summary>
    Private Sub radBHBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBHBackground.Click
        If radBHURL.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = False
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Empty
        ElseIf radBHList.Checked = True Then
            picBH.Visible = False
            cboBHList.ReadOnly = False
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Empty
            txtBHURL.Appearance.BackColor = Color.Transparent
            If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Activate()
        ElseIf radBHBackground.Checked = True Then
            picBH.Visible = True
            cboBHList.ReadOnly = True
            txtBHURL.ReadOnly = True
            cboBHList.Appearance.BackColor = Color.Transparent
            txtBHURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
#End Region
#Region "DISPLAY NV"
    ''' <summary>
    ''' NV uses the same mapping as MH and BH, driven only by radNVURL's own Checked value. The
    ''' combo's ReadOnly equals that value, and the text box's ReadOnly is its inverse.
    ''' </summary>
    Private Sub radNVURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVURL.CheckedChanged
        txtNVURL.ReadOnly = IIf(radNVURL.Checked = False, True, False)
        picNV.Visible = IIf(radNVURL.Checked = False, True, False)
        cboNVList.ReadOnly = IIf(radNVURL.Checked = True, True, False)

    End Sub
    ''' <summary>
    ''' When radNVList is checked, cboNVList is editable and txtNVURL and picNV are locked or
    ''' hidden. When it is unchecked, each of these is flipped.
    ''' </summary>
    Private Sub radNVList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVList.CheckedChanged
        cboNVList.ReadOnly = IIf(radNVList.Checked = True, False, True)
        picNV.Visible = IIf(radNVList.Checked = True, False, True)
        txtNVURL.ReadOnly = IIf(radNVList.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' Picture visibility and both ReadOnly flags all equal radNVBackground.Checked. Unchecking it
    ''' therefore unlocks both the text box and the combo together.
    ''' </summary>
    Private Sub radNVBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVBackground.CheckedChanged
        picNV.Visible = IIf(radNVBackground.Checked = True, True, False)
        txtNVURL.ReadOnly = IIf(radNVBackground.Checked = True, True, False)
        cboNVList.ReadOnly = IIf(radNVBackground.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' The three NV Click handlers share one body. Colours change only here: the active input gets
    ''' Color.Empty and the inactive ones Transparent.
    ''' </summary>
    Private Sub radNVURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNVURL.Click
        If radNVURL.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Empty
        ElseIf radNVList.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Empty
            txtNVURL.Appearance.BackColor = Color.Transparent
            ' Empty-list guard again. A non-empty NV list has its first row made active whenever
            ' list mode is applied.
            If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Activate()
        ElseIf radNVBackground.Checked = True Then
            picNV.Visible = True
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same as radNVURL_Click, so the result depends only on which NV radio is checked when Click
    ''' is raised.
    ''' </summary>
    Private Sub radNVList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNVList.Click
        If radNVURL.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Empty
        ElseIf radNVList.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Empty
            txtNVURL.Appearance.BackColor = Color.Transparent
            If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Activate()
        ElseIf radNVBackground.Checked = True Then
            picNV.Visible = True
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same as the other NV Click handlers. Background mode leaves both NV inputs transparent and
    ''' read-only and shows picNV.
    ''' </summary>
    Private Sub radNVBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNVBackground.Click
        If radNVURL.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Empty
        ElseIf radNVList.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Empty
            txtNVURL.Appearance.BackColor = Color.Transparent
            If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Activate()
        ElseIf radNVBackground.Checked = True Then
            picNV.Visible = True
            cboNVList.ReadOnly = True
            txtNVURL.ReadOnly = True
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
#End Region
#Region "DISPLAY TT"
    ''' <summary>
    ''' TT repeats the pattern for its three controls. For example, checking radTTURL sets txtTTURL
    ''' ReadOnly False, picTT Visible False and cboTTList ReadOnly True.
    ''' </summary>
    Private Sub radTTURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTURL.CheckedChanged
        txtTTURL.ReadOnly = IIf(radTTURL.Checked = False, True, False)
        picTT.Visible = IIf(radTTURL.Checked = False, True, False)
        cboTTList.ReadOnly = IIf(radTTURL.Checked = True, True, False)

    End Sub
    ''' <summary>
    ''' The inverse of the URL mapping, centred on the combo. A checked list radio unlocks cboTTList
    ''' and locks txtTTURL.
    ''' </summary>
    Private Sub radTTList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTList.CheckedChanged
        cboTTList.ReadOnly = IIf(radTTList.Checked = True, False, True)
        picTT.Visible = IIf(radTTList.Checked = True, False, True)
        txtTTURL.ReadOnly = IIf(radTTList.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' All three properties equal radTTBackground.Checked, so its true state shows the picture and
    ''' locks both inputs.
    ''' </summary>
    Private Sub radTTBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTBackground.CheckedChanged
        picTT.Visible = IIf(radTTBackground.Checked = True, True, False)
        txtTTURL.ReadOnly = IIf(radTTBackground.Checked = True, True, False)
        cboTTList.ReadOnly = IIf(radTTBackground.Checked = True, True, False)
    End Sub
    ''' <summary>
    ''' The three TT Click handlers share one body and set all five properties in every branch. The
    ''' final state therefore does not depend on the order in which the CheckedChanged handlers ran.
    ''' </summary>
    Private Sub radTTURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTTURL.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Empty
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Empty
            txtTTURL.Appearance.BackColor = Color.Transparent
            If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Activate()
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same as radTTURL_Click. The list branch both unlocks the combo and activates its first row
    ''' when rows exist.
    ''' </summary>
    Private Sub radTTList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTTList.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Empty
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Empty
            txtTTURL.Appearance.BackColor = Color.Transparent
            If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Activate()
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same as the other TT Click handlers. The blank line inside the list branch does not change
    ''' its behaviour.
    ''' </summary>
    Private Sub radTTBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTTBackground.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Empty
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Empty
            txtTTURL.Appearance.BackColor = Color.Transparent

            ' Guarded by the row count so an empty TT list is left without an active row instead
            ' of being indexed.
            If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Activate()
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = True
            txtTTURL.ReadOnly = True
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
#End Region
#Region "DISPLAY BC"
    ''' <summary>
    ''' BC follows the same CheckedChanged mapping: txtBCURL ReadOnly and picBC Visible are the
    ''' inverse of radBCURL.Checked, and cboBCList ReadOnly equals it.
    ''' </summary>
    Private Sub radBCURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCURL.CheckedChanged
        txtBCURL.ReadOnly = IIf(radBCURL.Checked = False, True, False)
        picBC.Visible = IIf(radBCURL.Checked = False, True, False)
        cboBCList.ReadOnly = IIf(radBCURL.Checked = True, True, False)

    End Sub
    ''' <summary>
    ''' Bound to radBCList through Handles despite the longer method name. When checked, only
    ''' cboBCList is editable and picBC is hidden. Because no BC handler here sets back colours, the
    ''' BC controls keep whatever colours they already had.
    ''' </summary>
    Private Sub radBCListDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCList.CheckedChanged
        cboBCList.ReadOnly = IIf(radBCList.Checked = True, False, True)
        picBC.Visible = IIf(radBCList.Checked = True, False, True)
        txtBCURL.ReadOnly = IIf(radBCList.Checked = True, True, False)
    End Sub

#End Region

End Class
