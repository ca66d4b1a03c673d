' Keeps two groups of image-source controls in step with their radio buttons: the BC group
' (radBCURL, radBCList, radBCBackground with txtBCURL, cboBCList, picBC) and the HT group, which
' has the same layout. Each radio picks one source. URL makes the text box editable, List makes
' the list editable, and Background shows the picture box and locks both inputs. CheckedChanged
' handlers flip read-only and visibility as a state changes. Each Click handler in a group then
' runs the same three-way check on whichever radio is now checked, so the state after a click does
' not depend on which CheckedChanged handlers fired or in what order.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.TransHQ

Partial Public Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background is the only BC radio with a CheckedChanged handler. When it becomes unchecked,
    ''' both inputs turn editable and the picture hides; only the Click handlers then lock the input
    ''' that was not chosen.
    ''' </summary>
    Private Sub radBCBackgroundDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBCBackground.CheckedChanged
        picBC.Visible = radBCBackground.Checked
        txtBCURL.ReadOnly = radBCBackground.Checked
        cboBCList.ReadOnly = radBCBackground.Checked
    End Sub
    ''' <summary>
    ''' The three BC Click handlers share one body, so a change to the BC rules must be made in all
    ''' three to keep them in step.
    ''' </summary>
    Private Sub radBCURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBCURL.Click
        ' cbocolor is never assigned, so it holds the default Color value. The editable control
        ' gets that value while the locked one gets Color.Transparent, which gives the two
        ' controls different back colors.
        Dim cbocolor As Color
        If radBCURL.Checked Then
            Me.picBC.Visible = False
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = False
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = cbocolor
        ElseIf radBCList.Checked Then
            picBC.Visible = False
            Me.cboBCList.ReadOnly = False
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = cbocolor
            Me.txtBCURL.Appearance.BackColor = Color.Transparent
            ' Activating the first row gives the list a current selection as soon as it becomes
            ' editable. The count check skips this when the list has no rows to activate.
            If Me.cboBCList.Rows.Count > 0 Then
                Me.cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked Then
            picBC.Visible = True
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub
    ''' <summary>
    ''' This handler reads all three radios rather than assuming radBCList is checked, so it still
    ''' sets the right state if another radio ends up checked.
    ''' </summary>
    Private Sub radBCList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBCList.Click
        Dim cbocolor As Color
        If radBCURL.Checked Then
            Me.picBC.Visible = False
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = False
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = cbocolor
        ElseIf radBCList.Checked Then
            picBC.Visible = False
            Me.cboBCList.ReadOnly = False
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = cbocolor
            Me.txtBCURL.Appearance.BackColor = Color.Transparent
            If Me.cboBCList.Rows.Count > 0 Then
                Me.cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked Then
            picBC.Visible = True
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub
    ''' <summary>
    ''' For a Background click, the last branch shows picBC and locks both inputs with a transparent
    ''' back color.
    ''' </summary>
    Private Sub radBCBackgroundDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBCBackground.Click
        Dim cbocolor As Color
        If radBCURL.Checked Then
            Me.picBC.Visible = False
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = False
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = cbocolor
        ElseIf radBCList.Checked Then
            picBC.Visible = False
            Me.cboBCList.ReadOnly = False
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = cbocolor
            Me.txtBCURL.Appearance.BackColor = Color.Transparent
            If Me.cboBCList.Rows.Count > 0 Then
                Me.cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked Then
            picBC.Visible = True
            Me.cboBCList.ReadOnly = True
            Me.txtBCURL.ReadOnly = True
            Me.cboBCList.Appearance.BackColor = Color.Transparent
            Me.txtBCURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub
    ''' <summary>
    ''' For example, picking List while URL was checked fires this handler with Checked False, which
    ''' sets txtHTURL read-only, shows picHT and makes cboHTList editable. radHTList_CheckedChanged
    ''' hides picHT, so the two handlers disagree on picHT and the result depends on which runs
    ''' last; the Click handler settles it.
    ''' </summary>
    Private Sub radHTURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTURL.CheckedChanged
        txtHTURL.ReadOnly = Not radHTURL.Checked
        picHT.Visible = Not radHTURL.Checked
        cboHTList.ReadOnly = radHTURL.Checked
    End Sub

    ''' <summary>
    ''' This mirrors radHTURL_CheckedChanged with the roles of the list and the text box swapped.
    ''' </summary>
    Private Sub radHTList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTList.CheckedChanged
        cboHTList.ReadOnly = Not radHTList.Checked
        picHT.Visible = Not radHTList.Checked
        txtHTURL.ReadOnly = radHTList.Checked
    End Sub

    ''' <summary>
    ''' When Background is checked, the picture shows and both inputs lock. When it is unchecked,
    ''' both inputs unlock, leaving the newly chosen radio's handlers to lock the other one.
    ''' </summary>
    Private Sub radHTBackground_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTBackground.CheckedChanged
        picHT.Visible = radHTBackground.Checked
        txtHTURL.ReadOnly = radHTBackground.Checked
        cboHTList.ReadOnly = radHTBackground.Checked
    End Sub

    ''' <summary>
    ''' This applies the same three-branch table as the BC Click handlers, but to picHT, txtHTURL
    ''' and cboHTList; all three HT Click handlers share this body.
    ''' </summary>
    Private Sub radHTURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTURL.Click
        Dim cbocolor As Color
        If radHTURL.Checked Then
            Me.picHT.Visible = False
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = False
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = cbocolor
        ElseIf radHTList.Checked Then
            picHT.Visible = False
            Me.cboHTList.ReadOnly = False
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = cbocolor
            Me.txtHTURL.Appearance.BackColor = Color.Transparent
            ' This is the same empty-list guard as in the BC group, so activation only happens
            ' when at least one row exists.
            If Me.cboHTList.Rows.Count > 0 Then
                Me.cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked Then
            picHT.Visible = True
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub

    Private Sub radHTList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTList.Click
        Dim cbocolor As Color
        If radHTURL.Checked Then
            Me.picHT.Visible = False
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = False
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = cbocolor
        ElseIf radHTList.Checked Then
            picHT.Visible = False
            Me.cboHTList.ReadOnly = False
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = cbocolor
            Me.txtHTURL.Appearance.BackColor = Color.Transparent
            If Me.cboHTList.Rows.Count > 0 Then
                Me.cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked Then
            picHT.Visible = True
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub

    ''' <summary>
    ''' Every HT click ends in this same state table, so adding a fourth source radio means adding a
    ''' branch to all three HT Click handlers and giving it a CheckedChanged handler.
    ''' </summary>
    Private Sub radHTBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHTBackground.Click
        Dim cbocolor As Color
        If radHTURL.Checked Then
            Me.picHT.Visible = False
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = False
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = cbocolor
        ElseIf radHTList.Checked Then
            picHT.Visible = False
            Me.cboHTList.ReadOnly = False
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = cbocolor
            Me.txtHTURL.Appearance.BackColor = Color.Transparent
            If Me.cboHTList.Rows.Count > 0 Then
                Me.cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked Then
            picHT.Visible = True
            Me.cboHTList.ReadOnly = True
            Me.txtHTURL.ReadOnly = True
            Me.cboHTList.Appearance.BackColor = Color.Transparent
            Me.txtHTURL.Appearance.BackColor = Color.Transparent

        End If
    End Sub

#Region " Windows Form 设计器生成的代码 "

#End Region

End Class
