Imports System.Math

Public Class frmDamage

    'CheckedChanged handler use two home-made events (here below) for both the 
    'mainhand and offhand massive critical radiobuttons. Their purpose is to
    'disable/enable related controls if the user choose not to use/have
    'massive criticals.
    Private Sub radMainMassCritNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMainMassCritNo.CheckedChanged

        ' Clearing and disabling the range lets the Calculate check skip it and leaves mmassavdam
        ' at 0.
        If radMainMassCritNo.Checked = True Then

            lblMainMassCritRange.Enabled = False
            lblMainMassCritDash.Enabled = False

            txtMainMassCritLow.Clear()
            txtMainMassCritLow.Enabled = False
            txtMainMassCritHigh.Clear()
            txtMainMassCritHigh.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Offhand twin of the main hand handler. With the boxes disabled, omassavdam stays 0 for
    ''' offhand types.
    ''' </summary>
    Private Sub radOffMassCritNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radOffMassCritNo.CheckedChanged

        If radOffMassCritNo.Checked = True Then

            lblOffMassCritRange.Enabled = False
            lblOffMassCritDash.Enabled = False

            txtOffMassCritLow.Clear()
            txtOffMassCritLow.Enabled = False
            txtOffMassCritHigh.Clear()
            txtOffMassCritHigh.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilding the list clears the chosen form. Juyo is offered only without sneak attack.
    ''' </summary>
    Private Sub radSneakNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radSneakNo.CheckedChanged, cboSaberForm.DataSourceChanged

        If radSneakNo.Checked Then
            lblSneakLevel.Enabled = False

            txtSneak.Clear()
            txtSneak.Enabled = False

            cboSaberForm.Items.Clear()
            cboSaberForm.Items.Add("Juyo")
            cboSaberForm.Items.Add("Makashi")
            cboSaberForm.Items.Add("Shien")
            cboSaberForm.Items.Add("Soresu")
            cboSaberForm.Items.Add("Ataru")
            cboSaberForm.Items.Add("other")
        End If
    End Sub

    ''' <summary>
    ''' Setting the weapon type to -1 runs its handler, which restores the full special attack list
    ''' and re-enables the offhand panel.
    ''' </summary>
    Private Sub btnResetAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetAll.Click
        radKotorI.Checked = True
        cboWeaponType.SelectedIndex = -1
        txtMainLow.Clear()
        txtMainHigh.Clear()
        txtMainThreat.Clear()
        txtMainCritMod.Clear()
        radMainKeenNo.Checked = True
        radMainMassCritNo.Checked = True
        txtMainMassCritLow.Clear()
        txtMainMassCritHigh.Clear()
        txtOffLow.Clear()
        txtOffHigh.Clear()
        txtOffThreat.Clear()
        txtOffCritMod.Clear()
        radOffKeenNo.Checked = True
        radOffMassCritNo.Checked = True
        txtOffMassCritLow.Clear()
        txtOffMassCritHigh.Clear()
        radSneakNo.Checked = True
        txtSneak.Clear()
        radMstSpeedNo.Checked = True
        cboSpecialAttack.SelectedIndex = -1
        lblSaberForm.Enabled = False
        cboSaberForm.SelectedIndex = -1
        cboSaberForm.Enabled = False
        pnlOffhand.Enabled = True
        txtResult.Clear()
    End Sub

    Private Sub btnClearResult_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearResult.Click
        'clears the result box only
        txtResult.Clear()
    End Sub

    Private Sub radMainMassCritYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMainMassCritYes.CheckedChanged

        If radMainMassCritYes.Checked Then

            'sets the controls to enabled
            lblMainMassCritRange.Enabled = True
            lblMainMassCritDash.Enabled = True

            txtMainMassCritLow.Enabled = True
            txtMainMassCritHigh.Enabled = True

        End If
    End Sub


    Private Sub radOffMassCritYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radOffMassCritYes.CheckedChanged
        If radOffMassCritYes.Checked Then

            lblOffMassCritRange.Enabled = True
            lblOffMassCritDash.Enabled = True

            txtOffMassCritLow.Enabled = True
            txtOffMassCritHigh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as radSneakNo, without Juyo. The current form selection is lost.
    ''' </summary>
    Private Sub radSneakYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radSneakYes.CheckedChanged, cboSaberForm.DataSourceChanged

        If radSneakYes.Checked Then
            lblSneakLevel.Enabled = True
            'enable the textbox for sneak level and its relative label and lightsaber form

            txtSneak.Enabled = True

            cboSaberForm.Items.Clear()
            cboSaberForm.Items.Add("Makashi")
            cboSaberForm.Items.Add("Shien")
            cboSaberForm.Items.Add("Soresu")
            cboSaberForm.Items.Add("Ataru")
            ' no Juyo be here because Force Thrust is randomed.
            cboSaberForm.Items.Add("other")
        End If
    End Sub

    ''' <summary>
    ''' Also runs on game or speed changes. Items.Clear resets the special attack selection, so the
    ''' user must pick again after any of these changes.
    ''' </summary>
    Private Sub cboWeaponType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWeaponType.SelectedIndexChanged, radKotorII.CheckedChanged, radMstSpeedNo.CheckedChanged, radMstSpeedYes.CheckedChanged, cboSpecialAttack.DataSourceChanged
        'In Kotor II the lightsaber forms are only available with a lightsaber in the main hand
        If radKotorII.Checked Then
            Select Case cboWeaponType.SelectedIndex
                ' In KotOR II, indices 4 to 10 have no lightsaber in the main hand, so the form is
                ' cleared and disabled.
                Case 4, 5, 6, 7, 8, 9, 10
                    cboSaberForm.SelectedIndex = -1
                    lblSaberForm.Enabled = False
                    cboSaberForm.Enabled = False
                Case Else
                    lblSaberForm.Enabled = True
                    cboSaberForm.Enabled = True
            End Select
        End If

        'This disbles sections that cant be used. like offhand mods for
        'singles
        Select Case cboWeaponType.SelectedIndex
            ' Single and double-bladed types have no separate offhand threat, crit modifier or
            ' massive critical, so those boxes are cleared and the panel disabled.
            Case 0, 2, 5, 7, 8, 10
                txtOffThreat.Clear()
                txtOffCritMod.Clear()
                txtOffMassCritLow.Clear()
                txtOffMassCritHigh.Clear()
                pnlOffhand.Enabled = False
            Case Else
                pnlOffhand.Enabled = True

        End Select

        ' Double-bladed types (2, 7) keep the offhand damage range enabled even though pnlOffhand
        ' is off, because the second end's damage is read from these boxes.
        Select Case cboWeaponType.SelectedIndex
            Case 0, 5, 8, 10
                lblOffRange.Enabled = False
                txtOffLow.Clear()
                txtOffLow.Enabled = False
                lblOffRangeDash.Enabled = False
                txtOffHigh.Clear()
                txtOffHigh.Enabled = False

                'This enables it when needed
            Case Else
                lblOffRange.Enabled = True
                txtOffLow.Enabled = True
                lblOffRangeDash.Enabled = True
                txtOffHigh.Enabled = True
        End Select

        Select Case cboWeaponType.SelectedIndex
            Case 0 To 4 ' these weapons require a single lightsaber or a double bladed
                cboSpecialAttack.Items.Clear()
                cboSpecialAttack.Items.Add("Master Power Attack")
                cboSpecialAttack.Items.Add("Master Flurry")
                cboSpecialAttack.Items.Add("Master Critical Strike")
                cboSpecialAttack.Items.Add("Master Force Jump")
                cboSpecialAttack.Items.Add("none")
            Case 5 To 7

                cboSpecialAttack.Items.Clear()
                cboSpecialAttack.Items.Add("Master Power Attack")
                cboSpecialAttack.Items.Add("Master Flurry")
                cboSpecialAttack.Items.Add("Master Critical Strike")
                cboSpecialAttack.Items.Add("none")
            Case 8 To 10
                If radKotorII.Checked = True And radMstSpeedYes.Checked = True Then
                    cboSpecialAttack.Items.Clear()
                    cboSpecialAttack.Items.Add("Master Rapid Shot")
                    cboSpecialAttack.Items.Add("none")
                ElseIf radMstSpeedNo.Checked = True Or radKotorI.Checked Then
                    cboSpecialAttack.Items.Clear()
                    cboSpecialAttack.Items.Add("Master Power Blast")
                    cboSpecialAttack.Items.Add("Master Rapid Shot")
                    cboSpecialAttack.Items.Add("Master Sniper Shot")
                    cboSpecialAttack.Items.Add("none")
                End If
            ' Reached only when no weapon type is selected (index -1), since cases 0 to 10 are all
            ' covered above.
            Case Else
                cboSpecialAttack.Items.Clear()
                cboSpecialAttack.Items.Add("Master Power Attack")
                cboSpecialAttack.Items.Add("Master Flurry")
                cboSpecialAttack.Items.Add("Master Critical Strike")
                cboSpecialAttack.Items.Add("Master Force Jump")
                cboSpecialAttack.Items.Add("Master Power Blast")
                cboSpecialAttack.Items.Add("Master Rapid Shot")
                cboSpecialAttack.Items.Add("Master Sniper Shot")
                cboSpecialAttack.Items.Add("none")
        End Select
    End Sub

    Private Sub radKotorI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radKotorI.CheckedChanged
        If radKotorI.Checked Then
            lblSaberForm.Enabled = False
            cboSaberForm.SelectedIndex = -1
            cboSaberForm.Enabled = False
        End If
    End Sub

    Private Sub txtMainLow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMainLow.KeyPress, txtMainHigh.KeyPress, txtMainThreat.KeyPress, txtMainCritMod.KeyPress, txtMainMassCritLow.KeyPress, txtMainMassCritHigh.KeyPress, txtOffLow.KeyPress, txtOffCritMod.KeyPress, txtOffHigh.KeyPress, txtOffThreat.KeyPress, txtOffMassCritLow.KeyPress, txtOffMassCritHigh.KeyPress, txtSneak.KeyPress
        ' Only digits 0-9 and backspace get through, so a typed value always parses with CInt,
        ' and MaxLength keeps it small.
        If (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) And ControlChars.Back <> e.KeyChar Then _
            e.Handled = True
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' A disabled box counts as filled. Boxes inside pnlOffhand also report Enabled = False
        ' when the panel is disabled, so the whole offhand section is skipped for types 0, 2, 5,
        ' 7, 8 and 10. Every CInt below relies on this check, together with the digit-only
        ' KeyPress filter.
        If cboWeaponType.SelectedIndex >= 0 And txtMainLow.Text <> "" And txtMainHigh.Text <> "" And txtMainThreat.Text <> "" And txtMainCritMod.Text <> "" And (txtMainMassCritLow.Text <> "" Or txtMainMassCritLow.Enabled = False) And (txtMainMassCritHigh.Text <> "" Or txtMainMassCritHigh.Enabled = False) And (txtOffLow.Text <> "" Or txtOffLow.Enabled = False) And (txtOffHigh.Text <> "" Or txtOffHigh.Enabled = False) And (txtOffThreat.Text <> "" Or txtOffThreat.Enabled = False) And (txtOffCritMod.Text <> "" Or txtOffCritMod.Enabled = False) And (txtOffMassCritLow.Text <> "" Or txtOffMassCritLow.Enabled = False) And (txtOffMassCritHigh.Text <> "" Or txtOffMassCritHigh.Enabled = False) And (txtSneak.Text <> "" Or txtSneak.Enabled = False) And cboSpecialAttack.SelectedIndex >= 0 And (cboSaberForm.SelectedIndex >= 0 Or cboSaberForm.Enabled = False) Then

            ' INITIALISING VARIABLES

            ' averages and abilities
            Dim mthreatchance, mcritchance, mmasslow, mnocritchance, onocritchance, ocritchance As Double

            Dim abilitybon, formbon, mmasshigh, sneaklevel, attacksperround As Integer

            'mainhand variables
            Dim mcritmod, mthreat, mlow, mhigh As Integer
            Dim mavdam, mmassavdam, cr, mhanddam As Double

            'off hand variables
            Dim othreat As Integer
            Dim othreatchance, omassavdam, ohanddam, oavdam As Double
            Dim ohigh, olow, omasslow, omasshigh, ocritmod As Integer

            ' initialising DATA

            ' general
            abilitybon = 0
            formbon = 0

            'mainhand data
            mcritmod = CInt(txtMainCritMod.Text)

            mthreat = CInt(txtMainThreat.Text)
            ' Chance that the d20 roll lands in the threat range from the entered value up to 20.
            ' Example: 19 gives (20 - 18) / 20 = 0.10, and 20 gives 0.05.
            mthreatchance = (20 - ((mthreat) - 1)) / 20

            'average damage of the main hand weapon
            mlow = CInt(txtMainLow.Text)
            mhigh = CInt(txtMainHigh.Text)
            ' Midpoint of the range. Example: 2-16 gives 7 + 2 = 9.
            mavdam = ((mhigh - mlow) / 2) + mlow

            mmasslow = 0
            mnocritchance = 0

            mcritchance = 0
            mmasshigh = 0
            sneaklevel = 0

            mmassavdam = 0

            ' offhand data
            othreat = 0
            othreatchance = 0
            ocritmod = 0

            oavdam = 0
            olow = 0
            ocritchance = 0

            omassavdam = 0

            ' attacksperround starts at 1. Master Speed adds 2, and Juyo, Rapid Shot and Flurry add 1
            ' each. It multiplies only the main hand term.
            attacksperround = 1

            ' output variables 
            onocritchance = 0
            cr = 0
            mhanddam = 0
            ohanddam = 0

            'DETERMINATION OF AVERAGES AND ABILITIES
            'average chance of a main hand critical
            ' keen true:
            If radMainKeenYes.Checked = True Then
                Select Case (cboSpecialAttack.Text)
                    Case "Master Critical Strike", "Master Sniper Shot" 'confirmed
                        ' Keen doubles the base chance, and Critical Strike or Sniper Shot adds
                        ' four times the base. Example: threat 19 gives 0.10, 0.20 with keen, and
                        ' 0.50 with keen plus either attack.
                        mcritchance = 4 * mthreatchance + mthreatchance
                    Case Else
                        mcritchance = mthreatchance + mthreatchance
                End Select
                ' Soresu and Ataru overwrite the value set above, shifting the chance by 0.05 down
                ' or up.
                Select Case (cboSaberForm.Text)
                    Case "Soresu" 'confirmed
                        Select Case cboSpecialAttack.Text
                            Case "Master Critical Strike" 'confirmed
                                mcritchance = 4 * mthreatchance + mthreatchance - 0.05
                            Case Else
                                mcritchance = mthreatchance + mthreatchance - 0.05
                        End Select
                    Case "Ataru" 'confirmed
                        Select Case cboSpecialAttack.Text
                            Case "Master Critical Strike" 'confirmed
                                mcritchance = 4 * mthreatchance + mthreatchance + 0.05
                            Case Else
                                mcritchance = mthreatchance + mthreatchance + 0.05

                        End Select

                End Select
            End If
            'else:
            If radMainKeenNo.Checked = True Then
                Select Case (cboSpecialAttack.Text)
                    Case "Master Critical Strike" 'confirmed
                        mcritchance = 4 * mthreatchance
                    Case "Master Sniper Shot" 'confirmed
                        mcritchance = 4 * mthreatchance

                    Case Else
                        mcritchance = mthreatchance
                End Select
                Select Case (cboSaberForm.Text)
                    Case "Soresu" 'confirmed
                        Select Case cboSpecialAttack.Text
                            Case "Master Critical Strike" 'confirmed
                                mcritchance = 4 * mthreatchance - 0.05
                            Case Else
                                mcritchance = mthreatchance - 0.05
                                ' With a threat of 20, 0.05 - 0.05 is exactly 0, so the chance is
                                ' put back to 0.05 and never drops to zero.
                                If mcritchance = 0 Then mcritchance = mcritchance + 0.05
                        End Select
                    Case "Ataru" 'confirmed
                        Select Case cboSpecialAttack.Text
                            Case "Master Critical Strike" 'confirmed
                                mcritchance = 4 * mthreatchance + 0.05
                            Case Else
                                mcritchance = mthreatchance + 0.05

                        End Select

                End Select
            End If
            'average chance of a main hand critical wich indeed isn't a critical
            mnocritchance = 0.95 - mcritchance

            ' average chance of anoffhand critical 
            Select Case cboWeaponType.SelectedIndex
                Case 1, 3, 4, 6, 9
                    othreat = CInt(txtOffThreat.Text)
                    othreatchance = ((20 - ((othreat) - 1)) / 20)
                    If radOffKeenYes.Checked = True Then
                        Select Case (cboSpecialAttack.Text)
                            Case "Master Critical Strike", "Master Sniper Shot" 'confirmed
                                ocritchance = 4 * othreatchance + othreatchance
                            Case Else ' confirmed
                                ocritchance = othreatchance + othreatchance
                        End Select
                        Select Case cboSaberForm.Text
                            Case "Soresu" 'confirmed
                                Select Case cboSpecialAttack.Text
                                    Case "Master Critical Strike" 'confirmed
                                        ocritchance = 4 * othreatchance + othreatchance - 0.05
                                    Case Else
                                        ocritchance = othreatchance + othreatchance - 0.05
                                End Select
                            Case "Ataru" 'confirmed
                                Select Case cboSpecialAttack.Text
                                    Case "Master Critical Strike" 'confirmed
                                        ocritchance = 4 * othreatchance + othreatchance + 0.05
                                    Case Else
                                        ocritchance = othreatchance + othreatchance + 0.05
                                End Select
                        End Select
                    End If

                    If radOffKeenNo.Checked = True Then
                        Select Case (cboSpecialAttack.Text)
                            Case "Master Critical Strike", "Master Sniper Shot" 'confirmed
                                ocritchance = 4 * othreatchance
                            Case Else ' confirmed
                                ocritchance = othreatchance
                        End Select
                        Select Case (cboSaberForm.Text)
                            Case "Soresu" 'confirmed
                                Select Case (cboSpecialAttack.Text)
                                    Case "Master Critical Strike" 'confirmed
                                        ocritchance = 4 * othreatchance - 0.05
                                    Case Else
                                        ocritchance = othreatchance - 0.05
                                        ' Same floor as for the main hand, for an offhand threat
                                        ' of 20.
                                        If ocritchance = 0 Then ocritchance = ocritchance + 0.05
                                End Select
                            Case "Ataru" 'confirmed
                                Select Case cboSpecialAttack.Text
                                    Case "Master Critical Strike" 'confirmed
                                        ocritchance = 4 * othreatchance + 0.05
                                    Case Else
                                        ocritchance = othreatchance + 0.05
                                End Select

                        End Select
                    End If
                ' For single-weapon types ocritchance stays 0, which leaves the non-critical chance
                ' at 0.95. That offhand result is discarded further down.
                Case 2, 7
                    ' a double bladed weapon uses the main hand critical chance for both ends
                    ocritchance = mcritchance

            End Select

            'average chance of an off hand critical wich indeed isn't a critical
            onocritchance = 0.95 - ocritchance

            ' main hand massive criticals
            If radMainMassCritYes.Checked = True Then
                mmasslow = CInt(txtMainMassCritLow.Text)
                mmasshigh = CInt(txtMainMassCritHigh.Text)
                ' Midpoint of the massive critical range. Example: 1-8 gives 4.5. It is added once
                ' per critical, not multiplied.
                mmassavdam = ((mmasshigh - mmasslow) / 2) + mmasslow

                If mmasslow = mmasshigh Then
                    mmassavdam = mmasshigh
                End If
            End If

            'if offhand has critical... 
            Select Case cboWeaponType.SelectedIndex
                Case 1, 3, 4, 6, 9
                    'average damage of an offhand massive critical
                    If radOffMassCritYes.Checked = True Then
                        omasslow = CInt(txtOffMassCritLow.Text)
                        omasshigh = CInt(txtOffMassCritHigh.Text)
                        omassavdam = ((omasshigh - omasslow) / 2) + omasslow

                        If omasslow = omasshigh Then
                            omassavdam = omasshigh
                        End If
                    End If

                Case 2, 7
                    ' if main hand critical then offhand critical does mainhand critical damage
                    omassavdam = mmassavdam
            End Select

            ' makashi
            If cboSaberForm.Text = "Makashi" Then
                ' Makashi adds a flat 3 to each hand's base damage.
                formbon = 3
            End If
            ' special attack damage bonus
            Select Case cboSpecialAttack.Text
                Case "Master Power Attack", "Master Power Blast" 'confirmed
                    If radKotorI.Checked = True Then abilitybon = 10
                    If radKotorII.Checked = True Then abilitybon = 12
                Case "Master Force Jump" 'confirmmed
                    abilitybon = 4
            End Select
            'shiens
            If cboSaberForm.Text = "Shien" Then
                ' Shien raises the crit multiplier by 1, and KotOR II Power Attack or Blast by
                ' another 1.
                mcritmod = mcritmod + 1
            End If

            If radKotorII.Checked = True Then
                Select Case cboSpecialAttack.Text
                    Case "Master Power Attack", "Master Power Blast"
                        mcritmod = mcritmod + 1
                End Select
            End If
            'offhand crit modifier
            Select Case cboWeaponType.SelectedIndex
                Case 1, 3, 4, 6, 9
                    ocritmod = CInt(txtOffCritMod.Text)
                    'for offhand crit mod; shiens:
                    If cboSaberForm.Text = "Shien" Then
                        ocritmod = ocritmod + 1
                    End If
                    If radKotorII.Checked = True Then
                        Select Case cboSpecialAttack.Text
                            Case "Master Power Attack", "Master Power Blast"
                                ocritmod = ocritmod + 1
                        End Select
                    End If
                Case 2, 7
                    ' This copies mcritmod after the Shien and KotOR II bumps above, so for
                    ' double-bladed types those steps must stay before this line.
                    ocritmod = mcritmod

            End Select

            ' master speed
            If radMstSpeedYes.Checked Then
                attacksperround = attacksperround + 2
            End If

            'juyo
            If cboSaberForm.Text = "Juyo" Then
                attacksperround = attacksperround + 1
            End If

            'master rapid shot
            If cboSpecialAttack.Text = "Master Rapid Shot" Then
                attacksperround = attacksperround + 1
            End If

            'master flurry
            If cboSpecialAttack.Text = "Master Flurry" Then
                attacksperround = attacksperround + 1
            End If
            ' master sneak attack
            If radSneakYes.Checked = True Then
                sneaklevel = CInt(txtSneak.Text)
                ' 3.5 damage per sneak level. Example: level 4 gives 14, added to each hand.
                cr = 3.5 * sneaklevel
            End If
            'offhand is only of the right type if all controls are enabled,
            'so no check for their getting calc'd in whatever wepon type
            Select Case cboWeaponType.SelectedIndex
                Case 1, 2, 3, 4, 6, 7, 9

                    'determining the average offhanddamage
                    ohigh = CInt(txtOffHigh.Text)
                    olow = CInt(txtOffLow.Text)
                    oavdam = ((ohigh - olow) / 2) + olow

            End Select

            ' bellow: mainhanddamage
            mhanddam = attacksperround * (mnocritchance * (mavdam + abilitybon + formbon) + mcritchance * (mcritmod * (mavdam + abilitybon + formbon) + mmassavdam) + cr)

            'offhand damage
            ohanddam = onocritchance * (oavdam + abilitybon + formbon) + ocritchance * (ocritmod * (oavdam + abilitybon + formbon) + omassavdam) + cr
            ' Single-weapon types drop the offhand result, including its copy of the sneak damage,
            ' so sneak is then counted only once, inside mhanddam.
            Select Case cboWeaponType.SelectedIndex
                ' no offhand...:
                Case 0, 5, 8, 10
                    ohanddam = 0
            End Select

            'Totaldamage = first wepon + second weapon.  
            cr = mhanddam + ohanddam

            ' Example: damage 2-16 (average 9), threat 19 (chance 0.10), modifier 2, no bonuses,
            ' attacksperround 1 gives 0.85 * 9 + 0.10 * 18 = 9.45, which as a Double is 9.4499...,
            ' shown as 9.4. Round uses Math.Round's default midpoint-to-even rule.
            txtResult.Text = CStr(Round(cr, 1))

            'so if ANY field is left empty
        Else
            ' Nothing is computed, and the previous result stays in the box.
            MsgBox("Make sure all relevant data is entered/selected", , "Form Incomplete")
            Exit Sub
        End If
    End Sub

End Class
