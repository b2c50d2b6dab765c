' Drives the real main window as a user does: controls set, buttons clicked with PerformClick.
' Every expected figure is worked out by hand from the rules in btnCalculate_Click's comments.
Public Class frmDamageTests

    ''' <summary>
    ''' Creates the form and shows it. PerformClick raises Click only when the button can be
    ''' selected, which needs a visible form. The caller owns the form and must dispose it, which
    ''' every test does with Using.
    ''' </summary>
    Private Shared Function NewForm() As frmDamage
        Dim f As New frmDamage()
        f.Show()
        Return f
    End Function

    Private Shared Sub Pick(ByVal box As ComboBox, ByVal text As String)
        ' FindStringExact returns -1 for text not in the list, and a SelectedIndex of -1 clears
        ' the selection. A misspelled choice therefore leaves nothing picked rather than throwing.
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    Private Shared Function Items(ByVal box As ComboBox) As String
        ' Joins the items' text in list order with "|". The assertions check both the order and
        ' the content of a list, and an empty list gives "".
        Return String.Join("|", box.Items.Cast(Of Object))
    End Function

    ' A new form with the game and weapon type chosen and the main hand filled in.
    Private Shared Function Armed(ByVal type As Integer, ByVal kotorII As Boolean, ByVal low As String, ByVal high As String, ByVal threat As String, ByVal critMod As String) As frmDamage
        Dim f As frmDamage = NewForm()
        f.radKotorII.Checked = kotorII
        ' The tests use index 0 as a single lightsaber, 1 as dual weapons and 2 as a double-bladed
        ' lightsaber. Other indexes are only checked for how they enable controls.
        f.cboWeaponType.SelectedIndex = type
        f.txtMainLow.Text = low
        f.txtMainHigh.Text = high
        f.txtMainThreat.Text = threat
        f.txtMainCritMod.Text = critMod
        Return f
    End Function

    Private Shared Sub SetOff(ByVal f As frmDamage, ByVal low As String, ByVal high As String, ByVal threat As String, ByVal critMod As String)
        ' Fills all four offhand boxes. The tests call this only for type 1; the double-bladed
        ' case sets just the low and high boxes itself.
        f.txtOffLow.Text = low
        f.txtOffHigh.Text = high
        f.txtOffThreat.Text = threat
        f.txtOffCritMod.Text = critMod
    End Sub

    ' The special attack is picked last, since the other choices rebuild its list.
    Private Shared Function Calculate(ByVal f As frmDamage, ByVal special As String, Optional ByVal saberForm As String = Nothing) As String
        ' A form of Nothing skips the saber form box, which stays disabled in Kotor I.
        If saberForm IsNot Nothing Then Pick(f.cboSaberForm, saberForm)
        Pick(f.cboSpecialAttack, special)
        f.btnCalculate.PerformClick()
        ' Returns whatever the result box holds after the click. If the click is refused, that is
        ' the previous result, which the incomplete-form test relies on.
        Return f.txtResult.Text
    End Function

    ' The worked example: 2-16, threat 19, modifier 2, single lightsaber, Kotor I, nothing else.
    Private Shared Function WorkedExample() As frmDamage
        ' The average of 2-16 is (2 + 16) / 2 = 9, the 9 that the expected results are built on.
        Return Armed(0, False, "2", "16", "19", "2")
    End Function

    ' Result for a single lightsaber with crit modifier 2 and no choice but those named.
    Private Shared Function SingleSaber(ByVal kotorII As Boolean, ByVal low As String, ByVal high As String, ByVal threat As String, ByVal special As String, Optional ByVal saberForm As String = Nothing) As String
        ' The result string is read before Using disposes the form. The crit modifier is fixed at
        ' 2 for every caller.
        Using f As frmDamage = Armed(0, kotorII, low, high, threat, "2")
            Return Calculate(f, special, saberForm)
        End Using
    End Function

    ' Name, enabled, text, check and selected index of every control, to compare two forms.
    Private Shared Function State(ByVal parent As Control) As String
        ' Walks the control tree depth first, each control followed by its children. Two forms
        ' built the same way list their controls in the same order, so equal strings mean equal
        ' states.
        Dim s As String = ""
        For Each c As Control In parent.Controls
            s &= c.Name & ":" & c.Enabled & ":" & c.Text
            ' Booleans are appended as "True" or "False", so a changed check or enabled state
            ' changes the string.
            If TypeOf c Is RadioButton Then s &= ":" & CType(c, RadioButton).Checked
            If TypeOf c Is ComboBox Then s &= ":" & CType(c, ComboBox).SelectedIndex
            s &= vbLf & State(c)
        Next
        Return s
    End Function

    Private Shared Function NumberBoxes(ByVal f As frmDamage) As TextBox()
        ' The thirteen boxes meant for whole numbers: six for each hand plus the sneak attack
        ' level.
        Return New TextBox() {f.txtMainLow, f.txtMainHigh, f.txtMainThreat, f.txtMainCritMod, f.txtMainMassCritLow, f.txtMainMassCritHigh, f.txtOffLow, f.txtOffHigh, f.txtOffThreat, f.txtOffCritMod, f.txtOffMassCritLow, f.txtOffMassCritHigh, f.txtSneak}
    End Function

    <Fact>
    Public Sub StartOpensTheMainWindowInItsStartState()
        ' The assembly's entry point must be declared on frmDamage, so running the program starts
        ' from this window.
        Assert.Same(GetType(frmDamage), GetType(frmDamage).Assembly.EntryPoint.DeclaringType)
        Using f As frmDamage = NewForm()
            Assert.True(f.radKotorI.Checked)
            ' Every Yes/No pair starts on No.
            For Each r As RadioButton In {f.radMainKeenNo, f.radMainMassCritNo, f.radOffKeenNo, f.radOffMassCritNo, f.radSneakNo, f.radMstSpeedNo}
                Assert.True(r.Checked, r.Name)
            Next
            Assert.False(f.cboSaberForm.Enabled)
            Assert.False(f.lblSaberForm.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateShowsTheWorkedExample()
        ' 0.85 * 9 + 0.10 * 2 * 9 = 9.45, a Double just under it, rounded to 9.4.
        Assert.Equal("9.4", SingleSaber(False, "2", "16", "19", "none"))
    End Sub

    <Fact>
    Public Sub IncompleteFormIsRefusedAndKeepsTheOldResult()
        Using f As frmDamage = WorkedExample()
            ' The offhand boxes of a single type are disabled and empty, and count as filled.
            Assert.Equal("9.4", Calculate(f, "none"))
            ' An empty threat box makes the form incomplete, so the click must be refused.
            f.txtMainThreat.Clear()
            Dim text As String = Nothing, caption As String = Nothing
            ' The refusal opens a modal dialog that blocks PerformClick. A Windows Forms timer
            ' still ticks inside that dialog's message loop, so every 100 ms it finds any open
            ' form that is not the main window, reads its caption and its non-public msgbox_text
            ' field, and closes it to let the click return.
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' ToList copies OpenForms first, because closing a form
                                        ' while enumerating the live collection would change it.
                                        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If TypeOf open Is frmDamage Then Continue For
                                            caption = open.Text
                                            text = CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                                            open.Close()
                                        Next
                                    End Sub
            closer.Start()
            f.btnCalculate.PerformClick()
            ' If no dialog ever appeared, caption stays Nothing and the next assertion fails.
            closer.Stop()
            Assert.Equal("Form Incomplete", caption)
            Assert.Equal("Make sure all relevant data is entered/selected", text)
            Assert.Equal("9.4", f.txtResult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearResultsEmptiesOnlyTheResult()
        Using f As frmDamage = WorkedExample()
            Calculate(f, "none")
            ' The result is stripped from the snapshot, so the only expected difference is the
            ' emptied result box. Replace would also strip any other "9.4" in the text.
            Dim before As String = State(f).Replace("9.4", "")
            f.btnClearResult.PerformClick()
            Assert.Equal("", f.txtResult.Text)
            Assert.Equal(before, State(f))
        End Using
    End Sub

    <Fact>
    Public Sub ResetAllReturnsEveryInputToItsStartState()
        ' start is an untouched form whose state the reset form must match control for control,
        ' including enabled flags, text and selections.
        Using start As frmDamage = NewForm(), f As frmDamage = Armed(1, True, "2", "16", "19", "2")
            SetOff(f, "4", "8", "20", "3")
            f.radMainKeenYes.Checked = True
            f.radOffKeenYes.Checked = True
            f.radMainMassCritYes.Checked = True
            f.txtMainMassCritLow.Text = "1"
            f.txtMainMassCritHigh.Text = "8"
            f.radOffMassCritYes.Checked = True
            f.txtOffMassCritLow.Text = "2"
            f.txtOffMassCritHigh.Text = "4"
            f.radSneakYes.Checked = True
            f.txtSneak.Text = "2"
            f.radMstSpeedYes.Checked = True
            ' A non-empty result proves the reset also has to clear the result box, since State
            ' includes its text.
            Assert.NotEqual("", Calculate(f, "Master Flurry", "Ataru"))
            f.btnResetAll.PerformClick()
            Assert.Equal(State(start), State(f))
        End Using
    End Sub

    <Fact>
    Public Sub WeaponTypeGameAndSpeedAdaptTheForm()
        ' Indexes that enable the offhand panel and the offhand range. Types 2 and 7 enable the
        ' range without the panel, as the double-bladed end reuses everything but its damage
        ' range.
        Dim panelOn As Integer() = {1, 3, 4, 6, 9}
        Dim rangeOn As Integer() = {1, 2, 3, 4, 6, 7, 9}
        Using f As frmDamage = NewForm()
            ' Each type follows the one before it, so a dual type comes after a single one.
            For type As Integer = 0 To 10
                f.cboWeaponType.SelectedIndex = type
                Assert.Equal(panelOn.Contains(type), f.pnlOffhand.Enabled)
                For Each c As Control In {f.lblOffRange, f.txtOffLow, f.lblOffRangeDash, f.txtOffHigh}
                    Assert.Equal(rangeOn.Contains(type), c.Enabled)
                Next
                ' In Kotor I, no weapon type enables the saber form.
                Assert.False(f.cboSaberForm.Enabled)
            Next
            f.cboWeaponType.SelectedIndex = 0
            ' The single saber list offers Force Jump; type 5 drops it, and type 8 has its own
            ' ranged list.
            Assert.Equal("Master Power Attack|Master Flurry|Master Critical Strike|Master Force Jump|none", Items(f.cboSpecialAttack))
            f.cboWeaponType.SelectedIndex = 5
            Assert.Equal("Master Power Attack|Master Flurry|Master Critical Strike|none", Items(f.cboSpecialAttack))
            f.cboWeaponType.SelectedIndex = 8
            Assert.Equal("Master Power Blast|Master Rapid Shot|Master Sniper Shot|none", Items(f.cboSpecialAttack))

            f.radKotorII.Checked = True
            f.radMstSpeedYes.Checked = True
            ' With Kotor II and Master Speed on type 8, only Rapid Shot and none remain.
            Assert.Equal("Master Rapid Shot|none", Items(f.cboSpecialAttack))
            For type As Integer = 0 To 10
                f.cboWeaponType.SelectedIndex = type
                ' In Kotor II, the saber form and its label are enabled for types 0 to 3 and
                ' disabled from 4 on.
                Assert.Equal(type <= 3, f.cboSaberForm.Enabled)
                Assert.Equal(type <= 3, f.lblSaberForm.Enabled)
            Next
            f.cboWeaponType.SelectedIndex = 0
            f.radKotorI.Checked = True
            Assert.False(f.cboSaberForm.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MassiveCriticalsEnableOrClearTheirRange()
        Using f As frmDamage = NewForm()
            ' Each array holds the Yes button, the No button, then the label, dash, low box and
            ' high box. Skip(2) therefore checks the four range controls.
            For Each hand As Control() In {New Control() {f.radMainMassCritYes, f.radMainMassCritNo, f.lblMainMassCritRange, f.lblMainMassCritDash, f.txtMainMassCritLow, f.txtMainMassCritHigh},
                                           New Control() {f.radOffMassCritYes, f.radOffMassCritNo, f.lblOffMassCritRange, f.lblOffMassCritDash, f.txtOffMassCritLow, f.txtOffMassCritHigh}}
                CType(hand(0), RadioButton).Checked = True
                Assert.True(hand.Skip(2).All(Function(c) c.Enabled), hand(0).Name)
                hand(4).Text = "1"
                hand(5).Text = "8"
                CType(hand(1), RadioButton).Checked = True
                Assert.True(hand.Skip(2).All(Function(c) Not c.Enabled), hand(1).Name)
                ' Choosing No must also empty both range boxes; their joined text is "" only if
                ' both are empty.
                Assert.Equal("", hand(4).Text & hand(5).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SneakAttackEnablesItsLevelAndOffersJuyoOnlyWithout()
        Using f As frmDamage = NewForm()
            f.radSneakYes.Checked = True
            Assert.True(f.txtSneak.Enabled)
            Assert.True(f.lblSneakLevel.Enabled)
            ' While sneak attack is on, Juyo is left out of the saber forms; turning it off puts
            ' Juyo back at the head of the list.
            Assert.Equal("Makashi|Shien|Soresu|Ataru|other", Items(f.cboSaberForm))
            f.txtSneak.Text = "3"
            f.radSneakNo.Checked = True
            Assert.False(f.txtSneak.Enabled)
            Assert.False(f.lblSneakLevel.Enabled)
            Assert.Equal("", f.txtSneak.Text)
            Assert.Equal("Juyo|Makashi|Shien|Soresu|Ataru|other", Items(f.cboSaberForm))
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxesTakeDigitsAndBackspaceOnly()
        ' OnKeyPress is protected on Control, so it is invoked by reflection to raise KeyPress as
        ' a typed key would. A handler rejects a character by setting Handled.
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using f As frmDamage = NewForm()
            For Each box As TextBox In NumberBoxes(f)
                For Each key As Char In {"a"c, "7"c, ChrW(8)}
                    Dim e As New KeyPressEventArgs(key)
                    onKeyPress.Invoke(box, New Object() {e})
                    ' Only the letter is rejected; the digit 7 and backspace, ChrW(8), pass
                    ' through.
                    Assert.Equal(key = "a"c, e.Handled)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OffhandTermFollowsTheWeaponType()
        ' Dual: 0.85 * 9 + 0.10 * 18 = 9.45, plus offhand 4-8 at threat 20, modifier 3 and
        ' massive 2-4: 0.90 * 6 + 0.05 * (3 * 6 + 3) = 6.45; 15.9 in all.
        Using f As frmDamage = Armed(1, False, "2", "16", "19", "2")
            SetOff(f, "4", "8", "20", "3")
            f.radOffMassCritYes.Checked = True
            f.txtOffMassCritLow.Text = "2"
            f.txtOffMassCritHigh.Text = "4"
            ' 9.45 + 6.45 = 15.9; the offhand's threat 20 gives it 0.05, half the main hand's
            ' 0.10.
            Assert.Equal("15.9", Calculate(f, "none"))
        End Using
        ' Double-bladed, main massive 1-8: 0.85 * 9 + 0.10 * (18 + 4.5) = 9.9; the second end,
        ' 2-8, reuses chance, modifier and massive: 0.85 * 5 + 0.10 * (10 + 4.5) = 5.7.
        Using f As frmDamage = Armed(2, False, "2", "16", "19", "2")
            f.radMainMassCritYes.Checked = True
            f.txtMainMassCritLow.Text = "1"
            f.txtMainMassCritHigh.Text = "8"
            f.txtOffLow.Text = "2"
            f.txtOffHigh.Text = "8"
            ' 9.9 + 5.7 = 15.6, with the second end's average (2 + 8) / 2 = 5.
            Assert.Equal("15.6", Calculate(f, "none"))
        End Using
    End Sub

    <Fact>
    Public Sub CriticalChanceRules()
        ' Keen with Critical Strike, threat 20: 5 * 0.05 = 0.25; 0.70 * 9 + 0.25 * 18 = 10.8.
        Using f As frmDamage = Armed(0, False, "2", "16", "20", "2")
            f.radMainKeenYes.Checked = True
            ' Keen with Critical Strike lifts the chance from 0.05 at threat 20 to 0.25, leaving
            ' 0.70 for ordinary hits.
            Assert.Equal("10.8", Calculate(f, "Master Critical Strike"))
        End Using
        ' Soresu at threat 20 keeps its floor of 0.05: 0.90 * 9 + 0.05 * 18 = 9.
        Assert.Equal("9", SingleSaber(True, "2", "16", "20", "none", "Soresu"))
        ' Ataru, threat 19: 0.15; 0.80 * 9 + 0.15 * 18 = 9.9.
        Assert.Equal("9.9", SingleSaber(True, "2", "16", "19", "none", "Ataru"))
    End Sub

    <Fact>
    Public Sub DamageBonusRules()
        ' Power Attack in Kotor I: 6 + 10 = 16; 0.85 * 16 + 0.10 * 2 * 16 = 16.8.
        Assert.Equal("16.8", SingleSaber(False, "4", "8", "19", "Master Power Attack"))
        ' In Kotor II: 6 + 12 = 18, modifier 3; 0.85 * 18 + 0.10 * 3 * 18 = 20.7.
        Assert.Equal("20.7", SingleSaber(True, "4", "8", "19", "Master Power Attack", "other"))
        ' Force Jump: 6 + 4 = 10; 0.85 * 10 + 0.10 * 20 = 10.5.
        Assert.Equal("10.5", SingleSaber(False, "4", "8", "19", "Master Force Jump"))
        ' Makashi: 9 + 3 = 12; 0.85 * 12 + 0.10 * 24 = 12.6.
        Assert.Equal("12.6", SingleSaber(True, "2", "16", "19", "none", "Makashi"))
        ' Shien: modifier 3; 0.85 * 6 + 0.10 * 18 = 6.9.
        Assert.Equal("6.9", SingleSaber(True, "4", "8", "19", "none", "Shien"))
    End Sub

    <Fact>
    Public Sub AttacksPerRoundAndSneakAttack()
        ' Master Speed, Juyo and Flurry: 5 attacks on the main hand only:
        ' 5 * (0.85 * 6 + 0.10 * 12) = 31.5, plus offhand 2-4, threat 20: 0.90 * 3 + 0.05 * 6 = 3.
        Using f As frmDamage = Armed(1, True, "4", "8", "19", "2")
            f.radMstSpeedYes.Checked = True
            SetOff(f, "2", "4", "20", "2")
            ' 31.5 + 3 = 34.5. The five attacks multiply only the main hand's expected damage.
            Assert.Equal("34.5", Calculate(f, "Master Flurry", "Juyo"))
        End Using
        ' Sneak level 2 adds 7 once for a single weapon: 6.3 + 7 = 13.3.
        Using f As frmDamage = Armed(0, False, "4", "8", "19", "2")
            f.radSneakYes.Checked = True
            f.txtSneak.Text = "2"
            ' 6.3 is 0.85 * 6 + 0.10 * 2 * 6 for the 4-8 main hand, whose average is 6.
            Assert.Equal("13.3", Calculate(f, "none"))
        End Using
        ' And once per hand for two: 6.3 + 7 + 3 + 7 = 23.3.
        Using f As frmDamage = Armed(1, False, "4", "8", "19", "2")
            SetOff(f, "2", "4", "20", "2")
            f.radSneakYes.Checked = True
            f.txtSneak.Text = "2"
            ' The offhand's 3 is 0.90 * 3 + 0.05 * 2 * 3 for 2-4 at threat 20; each hand then gets
            ' its own 7.
            Assert.Equal("23.3", Calculate(f, "none"))
        End Using
    End Sub

End Class
