<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDamage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMainLow = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMainHigh = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.radMainKeenYes = New System.Windows.Forms.RadioButton
        Me.lblOffRange = New System.Windows.Forms.Label
        Me.lblSneakLevel = New System.Windows.Forms.Label
        Me.radMainKeenNo = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.radSneakNo = New System.Windows.Forms.RadioButton
        Me.radSneakYes = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.radMstSpeedNo = New System.Windows.Forms.RadioButton
        Me.radMstSpeedYes = New System.Windows.Forms.RadioButton
        Me.lblSaberForm = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.btnClearResult = New System.Windows.Forms.Button
        Me.btnResetAll = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.radMainMassCritNo = New System.Windows.Forms.RadioButton
        Me.radMainMassCritYes = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblMainMassCritRange = New System.Windows.Forms.Label
        Me.txtMainMassCritHigh = New System.Windows.Forms.TextBox
        Me.lblMainMassCritDash = New System.Windows.Forms.Label
        Me.txtMainMassCritLow = New System.Windows.Forms.TextBox
        Me.txtOffHigh = New System.Windows.Forms.TextBox
        Me.lblOffRangeDash = New System.Windows.Forms.Label
        Me.txtOffLow = New System.Windows.Forms.TextBox
        Me.txtSneak = New System.Windows.Forms.TextBox
        Me.cboWeaponType = New System.Windows.Forms.ComboBox
        Me.cboSpecialAttack = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.radKotorI = New System.Windows.Forms.RadioButton
        Me.radKotorII = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMainThreat = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMainCritMod = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtOffCritMod = New System.Windows.Forms.TextBox
        Me.lblOffCritMod = New System.Windows.Forms.Label
        Me.txtOffThreat = New System.Windows.Forms.TextBox
        Me.lblOffThreatHigh = New System.Windows.Forms.Label
        Me.lblOffThreatDash = New System.Windows.Forms.Label
        Me.txtOffMassCritLow = New System.Windows.Forms.TextBox
        Me.txtOffMassCritHigh = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radOffKeenNo = New System.Windows.Forms.RadioButton
        Me.radOffKeenYes = New System.Windows.Forms.RadioButton
        Me.lblOffMassCritDash = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radOffMassCritYes = New System.Windows.Forms.RadioButton
        Me.radOffMassCritNo = New System.Windows.Forms.RadioButton
        Me.lblOffMassCritRange = New System.Windows.Forms.Label
        Me.lblOffMassCrit = New System.Windows.Forms.Label
        Me.lblOffKeen = New System.Windows.Forms.Label
        Me.lblOffThreat = New System.Windows.Forms.Label
        Me.pnlOffhand = New System.Windows.Forms.Panel
        Me.cboSaberForm = New System.Windows.Forms.ComboBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlOffhand.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(161, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "What weapon type do you have equipped?"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(472, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Damage range of your main hand weapon when it is equipped:"
        '
        'txtMainLow
        '
        Me.txtMainLow.Location = New System.Drawing.Point(508, 122)
        Me.txtMainLow.MaxLength = 3
        Me.txtMainLow.Name = "txtMainLow"
        Me.txtMainLow.Size = New System.Drawing.Size(35, 22)
        Me.txtMainLow.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(545, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "-"
        '
        'txtMainHigh
        '
        Me.txtMainHigh.Location = New System.Drawing.Point(562, 122)
        Me.txtMainHigh.MaxLength = 3
        Me.txtMainHigh.Name = "txtMainHigh"
        Me.txtMainHigh.Size = New System.Drawing.Size(35, 22)
        Me.txtMainHigh.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(139, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(248, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Is your main hand weapon Keen?"
        '
        'radMainKeenYes
        '
        Me.radMainKeenYes.AutoSize = True
        Me.radMainKeenYes.Location = New System.Drawing.Point(4, 5)
        Me.radMainKeenYes.Name = "radMainKeenYes"
        Me.radMainKeenYes.Size = New System.Drawing.Size(50, 20)
        Me.radMainKeenYes.TabIndex = 9
        Me.radMainKeenYes.Text = "Yes"
        Me.radMainKeenYes.UseVisualStyleBackColor = True
        '
        'lblOffRange
        '
        Me.lblOffRange.AutoSize = True
        Me.lblOffRange.Location = New System.Drawing.Point(41, 266)
        Me.lblOffRange.Name = "lblOffRange"
        Me.lblOffRange.Size = New System.Drawing.Size(464, 16)
        Me.lblOffRange.TabIndex = 17
        Me.lblOffRange.Text = "Damage range of your off hand weapon when it is equipped:"
        '
        'lblSneakLevel
        '
        Me.lblSneakLevel.AutoSize = True
        Me.lblSneakLevel.Location = New System.Drawing.Point(341, 399)
        Me.lblSneakLevel.Name = "lblSneakLevel"
        Me.lblSneakLevel.Size = New System.Drawing.Size(160, 16)
        Me.lblSneakLevel.TabIndex = 28
        Me.lblSneakLevel.Text = "Sneak attack level:"
        '
        'radMainKeenNo
        '
        Me.radMainKeenNo.AutoSize = True
        Me.radMainKeenNo.Checked = True
        Me.radMainKeenNo.Location = New System.Drawing.Point(56, 5)
        Me.radMainKeenNo.Name = "radMainKeenNo"
        Me.radMainKeenNo.Size = New System.Drawing.Size(42, 20)
        Me.radMainKeenNo.TabIndex = 10
        Me.radMainKeenNo.TabStop = True
        Me.radMainKeenNo.Text = "No"
        Me.radMainKeenNo.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(109, 399)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Sneak attack?"
        '
        'radSneakNo
        '
        Me.radSneakNo.AutoSize = True
        Me.radSneakNo.Checked = True
        Me.radSneakNo.Location = New System.Drawing.Point(55, 2)
        Me.radSneakNo.Name = "radSneakNo"
        Me.radSneakNo.Size = New System.Drawing.Size(42, 20)
        Me.radSneakNo.TabIndex = 31
        Me.radSneakNo.TabStop = True
        Me.radSneakNo.Text = "No"
        Me.radSneakNo.UseVisualStyleBackColor = True
        '
        'radSneakYes
        '
        Me.radSneakYes.AutoSize = True
        Me.radSneakYes.Location = New System.Drawing.Point(4, 2)
        Me.radSneakYes.Name = "radSneakYes"
        Me.radSneakYes.Size = New System.Drawing.Size(50, 20)
        Me.radSneakYes.TabIndex = 30
        Me.radSneakYes.TabStop = True
        Me.radSneakYes.Text = "Yes"
        Me.radSneakYes.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(144, 452)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Special Attack Type:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(158, 427)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(208, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Master Speed/Fury/Frenzy?"
        '
        'radMstSpeedNo
        '
        Me.radMstSpeedNo.AutoSize = True
        Me.radMstSpeedNo.Checked = True
        Me.radMstSpeedNo.Location = New System.Drawing.Point(55, 5)
        Me.radMstSpeedNo.Name = "radMstSpeedNo"
        Me.radMstSpeedNo.Size = New System.Drawing.Size(42, 20)
        Me.radMstSpeedNo.TabIndex = 35
        Me.radMstSpeedNo.TabStop = True
        Me.radMstSpeedNo.Text = "No"
        Me.radMstSpeedNo.UseVisualStyleBackColor = True
        '
        'radMstSpeedYes
        '
        Me.radMstSpeedYes.AutoSize = True
        Me.radMstSpeedYes.Location = New System.Drawing.Point(4, 5)
        Me.radMstSpeedYes.Name = "radMstSpeedYes"
        Me.radMstSpeedYes.Size = New System.Drawing.Size(50, 20)
        Me.radMstSpeedYes.TabIndex = 34
        Me.radMstSpeedYes.Text = "Yes"
        Me.radMstSpeedYes.UseVisualStyleBackColor = True
        '
        'lblSaberForm
        '
        Me.lblSaberForm.AutoSize = True
        Me.lblSaberForm.Location = New System.Drawing.Point(378, 452)
        Me.lblSaberForm.Name = "lblSaberForm"
        Me.lblSaberForm.Size = New System.Drawing.Size(136, 16)
        Me.lblSaberForm.TabIndex = 44
        Me.lblSaberForm.Text = "Lightsaber Form:"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(233, 505)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(168, 45)
        Me.btnCalculate.TabIndex = 38
        Me.btnCalculate.Text = "Calculate Average Damage Per Round"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(267, 561)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(100, 22)
        Me.txtResult.TabIndex = 52
        Me.txtResult.TabStop = False
        '
        'btnClearResult
        '
        Me.btnClearResult.Location = New System.Drawing.Point(379, 560)
        Me.btnClearResult.Name = "btnClearResult"
        Me.btnClearResult.Size = New System.Drawing.Size(120, 23)
        Me.btnClearResult.TabIndex = 39
        Me.btnClearResult.Text = "Clear Results"
        Me.btnClearResult.UseVisualStyleBackColor = True
        '
        'btnResetAll
        '
        Me.btnResetAll.Location = New System.Drawing.Point(262, 595)
        Me.btnResetAll.Name = "btnResetAll"
        Me.btnResetAll.Size = New System.Drawing.Size(110, 27)
        Me.btnResetAll.TabIndex = 31
        Me.btnResetAll.Text = "Reset All"
        Me.btnResetAll.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(55, 563)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(208, 16)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Average damage per round:"
        '
        'radMainMassCritNo
        '
        Me.radMainMassCritNo.AutoSize = True
        Me.radMainMassCritNo.Checked = True
        Me.radMainMassCritNo.Location = New System.Drawing.Point(55, 4)
        Me.radMainMassCritNo.Name = "radMainMassCritNo"
        Me.radMainMassCritNo.Size = New System.Drawing.Size(42, 20)
        Me.radMainMassCritNo.TabIndex = 13
        Me.radMainMassCritNo.TabStop = True
        Me.radMainMassCritNo.Text = "No"
        Me.radMainMassCritNo.UseVisualStyleBackColor = True
        '
        'radMainMassCritYes
        '
        Me.radMainMassCritYes.AutoSize = True
        Me.radMainMassCritYes.Location = New System.Drawing.Point(4, 4)
        Me.radMainMassCritYes.Name = "radMainMassCritYes"
        Me.radMainMassCritYes.Size = New System.Drawing.Size(50, 20)
        Me.radMainMassCritYes.TabIndex = 12
        Me.radMainMassCritYes.TabStop = True
        Me.radMainMassCritYes.Text = "Yes"
        Me.radMainMassCritYes.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(26, 237)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(232, 16)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "Main hand massive criticals?"
        '
        'lblMainMassCritRange
        '
        Me.lblMainMassCritRange.AutoSize = True
        Me.lblMainMassCritRange.Location = New System.Drawing.Point(370, 237)
        Me.lblMainMassCritRange.Name = "lblMainMassCritRange"
        Me.lblMainMassCritRange.Size = New System.Drawing.Size(168, 16)
        Me.lblMainMassCritRange.TabIndex = 59
        Me.lblMainMassCritRange.Text = "Massive Crit Damage:"
        '
        'txtMainMassCritHigh
        '
        Me.txtMainMassCritHigh.Location = New System.Drawing.Point(584, 232)
        Me.txtMainMassCritHigh.MaxLength = 2
        Me.txtMainMassCritHigh.Name = "txtMainMassCritHigh"
        Me.txtMainMassCritHigh.Size = New System.Drawing.Size(25, 22)
        Me.txtMainMassCritHigh.TabIndex = 15
        '
        'lblMainMassCritDash
        '
        Me.lblMainMassCritDash.AutoSize = True
        Me.lblMainMassCritDash.Location = New System.Drawing.Point(566, 235)
        Me.lblMainMassCritDash.Name = "lblMainMassCritDash"
        Me.lblMainMassCritDash.Size = New System.Drawing.Size(16, 16)
        Me.lblMainMassCritDash.TabIndex = 61
        Me.lblMainMassCritDash.Text = "-"
        '
        'txtMainMassCritLow
        '
        Me.txtMainMassCritLow.Location = New System.Drawing.Point(540, 232)
        Me.txtMainMassCritLow.MaxLength = 2
        Me.txtMainMassCritLow.Name = "txtMainMassCritLow"
        Me.txtMainMassCritLow.Size = New System.Drawing.Size(25, 22)
        Me.txtMainMassCritLow.TabIndex = 14
        '
        'txtOffHigh
        '
        Me.txtOffHigh.Location = New System.Drawing.Point(558, 261)
        Me.txtOffHigh.MaxLength = 3
        Me.txtOffHigh.Name = "txtOffHigh"
        Me.txtOffHigh.Size = New System.Drawing.Size(35, 22)
        Me.txtOffHigh.TabIndex = 17
        '
        'lblOffRangeDash
        '
        Me.lblOffRangeDash.AutoSize = True
        Me.lblOffRangeDash.Location = New System.Drawing.Point(541, 264)
        Me.lblOffRangeDash.Name = "lblOffRangeDash"
        Me.lblOffRangeDash.Size = New System.Drawing.Size(16, 16)
        Me.lblOffRangeDash.TabIndex = 72
        Me.lblOffRangeDash.Text = "-"
        '
        'txtOffLow
        '
        Me.txtOffLow.Location = New System.Drawing.Point(504, 261)
        Me.txtOffLow.MaxLength = 3
        Me.txtOffLow.Name = "txtOffLow"
        Me.txtOffLow.Size = New System.Drawing.Size(35, 22)
        Me.txtOffLow.TabIndex = 16
        '
        'txtSneak
        '
        Me.txtSneak.Location = New System.Drawing.Point(500, 394)
        Me.txtSneak.MaxLength = 2
        Me.txtSneak.Name = "txtSneak"
        Me.txtSneak.Size = New System.Drawing.Size(25, 22)
        Me.txtSneak.TabIndex = 32
        '
        'cboWeaponType
        '
        Me.cboWeaponType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeaponType.FormattingEnabled = True
        Me.cboWeaponType.Items.AddRange(New Object() {"Single Lightsaber", "Dual Lightsabers", "Double Bladed Lightsaber", "MH Saber, OH Melee", "MH Melee, OH Saber", "Single Melee/Unarmed", "Dual Melee", "Double Bladed Melee", "Single Pistol", "Dual Pistols", "Rifle/Carbine/H. Weapon"})
        Me.cboWeaponType.Location = New System.Drawing.Point(206, 93)
        Me.cboWeaponType.Name = "cboWeaponType"
        Me.cboWeaponType.Size = New System.Drawing.Size(222, 24)
        Me.cboWeaponType.TabIndex = 3
        '
        'cboSpecialAttack
        '
        Me.cboSpecialAttack.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecialAttack.FormattingEnabled = True
        Me.cboSpecialAttack.Items.AddRange(New Object() {"Master Power Attack", "Master Flurry", "Master Critical Strike", "Master Force Jump", "Master Power Blast", "Master Rapid Shot", "Master Sniper Shot", "None"})
        Me.cboSpecialAttack.Location = New System.Drawing.Point(120, 471)
        Me.cboSpecialAttack.Name = "cboSpecialAttack"
        Me.cboSpecialAttack.Size = New System.Drawing.Size(207, 24)
        Me.cboSpecialAttack.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(209, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 16)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "What game are you playing?"
        '
        'radKotorI
        '
        Me.radKotorI.AutoSize = True
        Me.radKotorI.Checked = True
        Me.radKotorI.Location = New System.Drawing.Point(7, 4)
        Me.radKotorI.Name = "radKotorI"
        Me.radKotorI.Size = New System.Drawing.Size(82, 20)
        Me.radKotorI.TabIndex = 1
        Me.radKotorI.TabStop = True
        Me.radKotorI.Text = "Kotor I"
        Me.radKotorI.UseVisualStyleBackColor = True
        '
        'radKotorII
        '
        Me.radKotorII.AutoSize = True
        Me.radKotorII.Location = New System.Drawing.Point(98, 4)
        Me.radKotorII.Name = "radKotorII"
        Me.radKotorII.Size = New System.Drawing.Size(90, 20)
        Me.radKotorII.TabIndex = 2
        Me.radKotorII.Text = "Kotor II"
        Me.radKotorII.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(108, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(352, 16)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "Base threat range of your main hand weapon:"
        '
        'txtMainThreat
        '
        Me.txtMainThreat.Location = New System.Drawing.Point(462, 151)
        Me.txtMainThreat.MaxLength = 2
        Me.txtMainThreat.Name = "txtMainThreat"
        Me.txtMainThreat.Size = New System.Drawing.Size(25, 22)
        Me.txtMainThreat.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(487, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "-"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(123, 210)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(360, 16)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "Base crit modifier of your main hand weapon:"
        '
        'txtMainCritMod
        '
        Me.txtMainCritMod.Location = New System.Drawing.Point(486, 206)
        Me.txtMainCritMod.MaxLength = 1
        Me.txtMainCritMod.Name = "txtMainCritMod"
        Me.txtMainCritMod.Size = New System.Drawing.Size(25, 22)
        Me.txtMainCritMod.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(502, 154)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 96
        Me.Label21.Text = "20"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radKotorI)
        Me.Panel1.Controls.Add(Me.radKotorII)
        Me.Panel1.Location = New System.Drawing.Point(222, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(191, 26)
        Me.Panel1.TabIndex = 0
        Me.Panel1.TabStop = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radMainMassCritYes)
        Me.Panel2.Controls.Add(Me.radMainMassCritNo)
        Me.Panel2.Location = New System.Drawing.Point(261, 232)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(97, 27)
        Me.Panel2.TabIndex = 11
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.radSneakYes)
        Me.Panel5.Controls.Add(Me.radSneakNo)
        Me.Panel5.Location = New System.Drawing.Point(219, 396)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(112, 26)
        Me.Panel5.TabIndex = 29
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.radMainKeenYes)
        Me.Panel6.Controls.Add(Me.radMainKeenNo)
        Me.Panel6.Location = New System.Drawing.Point(391, 176)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(105, 29)
        Me.Panel6.TabIndex = 8
        Me.Panel6.TabStop = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.radMstSpeedYes)
        Me.Panel7.Controls.Add(Me.radMstSpeedNo)
        Me.Panel7.Location = New System.Drawing.Point(368, 420)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(108, 26)
        Me.Panel7.TabIndex = 33
        '
        'txtOffCritMod
        '
        Me.txtOffCritMod.Location = New System.Drawing.Point(455, 54)
        Me.txtOffCritMod.MaxLength = 1
        Me.txtOffCritMod.Name = "txtOffCritMod"
        Me.txtOffCritMod.Size = New System.Drawing.Size(25, 22)
        Me.txtOffCritMod.TabIndex = 20
        '
        'lblOffCritMod
        '
        Me.lblOffCritMod.AutoSize = True
        Me.lblOffCritMod.Location = New System.Drawing.Point(103, 58)
        Me.lblOffCritMod.Name = "lblOffCritMod"
        Me.lblOffCritMod.Size = New System.Drawing.Size(352, 16)
        Me.lblOffCritMod.TabIndex = 94
        Me.lblOffCritMod.Text = "Base crit modifier of your off hand weapon:"
        '
        'txtOffThreat
        '
        Me.txtOffThreat.Location = New System.Drawing.Point(440, 3)
        Me.txtOffThreat.MaxLength = 2
        Me.txtOffThreat.Name = "txtOffThreat"
        Me.txtOffThreat.Size = New System.Drawing.Size(25, 22)
        Me.txtOffThreat.TabIndex = 19
        '
        'lblOffThreatHigh
        '
        Me.lblOffThreatHigh.AutoSize = True
        Me.lblOffThreatHigh.Location = New System.Drawing.Point(482, 6)
        Me.lblOffThreatHigh.Name = "lblOffThreatHigh"
        Me.lblOffThreatHigh.Size = New System.Drawing.Size(24, 16)
        Me.lblOffThreatHigh.TabIndex = 97
        Me.lblOffThreatHigh.Text = "20"
        '
        'lblOffThreatDash
        '
        Me.lblOffThreatDash.AutoSize = True
        Me.lblOffThreatDash.Location = New System.Drawing.Point(466, 6)
        Me.lblOffThreatDash.Name = "lblOffThreatDash"
        Me.lblOffThreatDash.Size = New System.Drawing.Size(16, 16)
        Me.lblOffThreatDash.TabIndex = 89
        Me.lblOffThreatDash.Text = "-"
        '
        'txtOffMassCritLow
        '
        Me.txtOffMassCritLow.Location = New System.Drawing.Point(521, 78)
        Me.txtOffMassCritLow.MaxLength = 2
        Me.txtOffMassCritLow.Name = "txtOffMassCritLow"
        Me.txtOffMassCritLow.Size = New System.Drawing.Size(25, 22)
        Me.txtOffMassCritLow.TabIndex = 27
        '
        'txtOffMassCritHigh
        '
        Me.txtOffMassCritHigh.Location = New System.Drawing.Point(565, 78)
        Me.txtOffMassCritHigh.MaxLength = 2
        Me.txtOffMassCritHigh.Name = "txtOffMassCritHigh"
        Me.txtOffMassCritHigh.Size = New System.Drawing.Size(25, 22)
        Me.txtOffMassCritHigh.TabIndex = 28
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radOffKeenNo)
        Me.Panel3.Controls.Add(Me.radOffKeenYes)
        Me.Panel3.Location = New System.Drawing.Point(375, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(93, 22)
        Me.Panel3.TabIndex = 21
        '
        'radOffKeenNo
        '
        Me.radOffKeenNo.AutoSize = True
        Me.radOffKeenNo.Checked = True
        Me.radOffKeenNo.Location = New System.Drawing.Point(54, 5)
        Me.radOffKeenNo.Name = "radOffKeenNo"
        Me.radOffKeenNo.Size = New System.Drawing.Size(42, 20)
        Me.radOffKeenNo.TabIndex = 23
        Me.radOffKeenNo.TabStop = True
        Me.radOffKeenNo.Text = "No"
        Me.radOffKeenNo.UseVisualStyleBackColor = True
        '
        'radOffKeenYes
        '
        Me.radOffKeenYes.AutoSize = True
        Me.radOffKeenYes.Location = New System.Drawing.Point(4, 5)
        Me.radOffKeenYes.Name = "radOffKeenYes"
        Me.radOffKeenYes.Size = New System.Drawing.Size(50, 20)
        Me.radOffKeenYes.TabIndex = 22
        Me.radOffKeenYes.Text = "Yes"
        Me.radOffKeenYes.UseVisualStyleBackColor = True
        '
        'lblOffMassCritDash
        '
        Me.lblOffMassCritDash.AutoSize = True
        Me.lblOffMassCritDash.Location = New System.Drawing.Point(547, 80)
        Me.lblOffMassCritDash.Name = "lblOffMassCritDash"
        Me.lblOffMassCritDash.Size = New System.Drawing.Size(16, 16)
        Me.lblOffMassCritDash.TabIndex = 74
        Me.lblOffMassCritDash.Text = "-"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.radOffMassCritYes)
        Me.Panel4.Controls.Add(Me.radOffMassCritNo)
        Me.Panel4.Location = New System.Drawing.Point(236, 78)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(105, 26)
        Me.Panel4.TabIndex = 24
        '
        'radOffMassCritYes
        '
        Me.radOffMassCritYes.AutoSize = True
        Me.radOffMassCritYes.Location = New System.Drawing.Point(3, 4)
        Me.radOffMassCritYes.Name = "radOffMassCritYes"
        Me.radOffMassCritYes.Size = New System.Drawing.Size(50, 20)
        Me.radOffMassCritYes.TabIndex = 25
        Me.radOffMassCritYes.TabStop = True
        Me.radOffMassCritYes.Text = "Yes"
        Me.radOffMassCritYes.UseVisualStyleBackColor = True
        '
        'radOffMassCritNo
        '
        Me.radOffMassCritNo.AutoSize = True
        Me.radOffMassCritNo.Checked = True
        Me.radOffMassCritNo.Location = New System.Drawing.Point(53, 4)
        Me.radOffMassCritNo.Name = "radOffMassCritNo"
        Me.radOffMassCritNo.Size = New System.Drawing.Size(42, 20)
        Me.radOffMassCritNo.TabIndex = 26
        Me.radOffMassCritNo.TabStop = True
        Me.radOffMassCritNo.Text = "No"
        Me.radOffMassCritNo.UseVisualStyleBackColor = True
        '
        'lblOffMassCritRange
        '
        Me.lblOffMassCritRange.AutoSize = True
        Me.lblOffMassCritRange.Location = New System.Drawing.Point(351, 83)
        Me.lblOffMassCritRange.Name = "lblOffMassCritRange"
        Me.lblOffMassCritRange.Size = New System.Drawing.Size(168, 16)
        Me.lblOffMassCritRange.TabIndex = 66
        Me.lblOffMassCritRange.Text = "Massive Crit Damage:"
        '
        'lblOffMassCrit
        '
        Me.lblOffMassCrit.AutoSize = True
        Me.lblOffMassCrit.Location = New System.Drawing.Point(11, 83)
        Me.lblOffMassCrit.Name = "lblOffMassCrit"
        Me.lblOffMassCrit.Size = New System.Drawing.Size(224, 16)
        Me.lblOffMassCrit.TabIndex = 63
        Me.lblOffMassCrit.Text = "Off hand massive criticals?"
        '
        'lblOffKeen
        '
        Me.lblOffKeen.AutoSize = True
        Me.lblOffKeen.Location = New System.Drawing.Point(132, 33)
        Me.lblOffKeen.Name = "lblOffKeen"
        Me.lblOffKeen.Size = New System.Drawing.Size(240, 16)
        Me.lblOffKeen.TabIndex = 25
        Me.lblOffKeen.Text = "Is your off hand weapon Keen?"
        '
        'lblOffThreat
        '
        Me.lblOffThreat.AutoSize = True
        Me.lblOffThreat.Location = New System.Drawing.Point(95, 7)
        Me.lblOffThreat.Name = "lblOffThreat"
        Me.lblOffThreat.Size = New System.Drawing.Size(344, 16)
        Me.lblOffThreat.TabIndex = 88
        Me.lblOffThreat.Text = "Base threat range of your off hand weapon:"
        '
        'pnlOffhand
        '
        Me.pnlOffhand.Controls.Add(Me.lblOffThreat)
        Me.pnlOffhand.Controls.Add(Me.lblOffKeen)
        Me.pnlOffhand.Controls.Add(Me.lblOffMassCrit)
        Me.pnlOffhand.Controls.Add(Me.lblOffMassCritRange)
        Me.pnlOffhand.Controls.Add(Me.Panel4)
        Me.pnlOffhand.Controls.Add(Me.lblOffMassCritDash)
        Me.pnlOffhand.Controls.Add(Me.Panel3)
        Me.pnlOffhand.Controls.Add(Me.txtOffMassCritHigh)
        Me.pnlOffhand.Controls.Add(Me.txtOffMassCritLow)
        Me.pnlOffhand.Controls.Add(Me.lblOffThreatDash)
        Me.pnlOffhand.Controls.Add(Me.lblOffThreatHigh)
        Me.pnlOffhand.Controls.Add(Me.txtOffThreat)
        Me.pnlOffhand.Controls.Add(Me.lblOffCritMod)
        Me.pnlOffhand.Controls.Add(Me.txtOffCritMod)
        Me.pnlOffhand.Location = New System.Drawing.Point(17, 287)
        Me.pnlOffhand.Name = "pnlOffhand"
        Me.pnlOffhand.Size = New System.Drawing.Size(600, 107)
        Me.pnlOffhand.TabIndex = 18
        '
        'cboSaberForm
        '
        Me.cboSaberForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSaberForm.FormattingEnabled = True
        Me.cboSaberForm.Location = New System.Drawing.Point(381, 471)
        Me.cboSaberForm.Name = "cboSaberForm"
        Me.cboSaberForm.Size = New System.Drawing.Size(121, 24)
        Me.cboSaberForm.TabIndex = 37
        '
        'frmDamage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 645)
        Me.Controls.Add(Me.cboSaberForm)
        Me.Controls.Add(Me.pnlOffhand)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtMainCritMod)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtMainThreat)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboSpecialAttack)
        Me.Controls.Add(Me.cboWeaponType)
        Me.Controls.Add(Me.txtSneak)
        Me.Controls.Add(Me.txtOffHigh)
        Me.Controls.Add(Me.lblOffRangeDash)
        Me.Controls.Add(Me.txtOffLow)
        Me.Controls.Add(Me.txtMainMassCritLow)
        Me.Controls.Add(Me.txtMainMassCritHigh)
        Me.Controls.Add(Me.lblMainMassCritDash)
        Me.Controls.Add(Me.lblMainMassCritRange)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnResetAll)
        Me.Controls.Add(Me.btnClearResult)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblSaberForm)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblSneakLevel)
        Me.Controls.Add(Me.lblOffRange)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtMainHigh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMainLow)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmDamage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kotor I & II Damage Calculator"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlOffhand.ResumeLayout(False)
        Me.pnlOffhand.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMainLow As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMainHigh As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents radMainKeenYes As System.Windows.Forms.RadioButton
    Friend WithEvents lblOffRange As System.Windows.Forms.Label
    Friend WithEvents lblSneakLevel As System.Windows.Forms.Label
    Friend WithEvents radMainKeenNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents radSneakNo As System.Windows.Forms.RadioButton
    Friend WithEvents radSneakYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents radMstSpeedNo As System.Windows.Forms.RadioButton
    Friend WithEvents radMstSpeedYes As System.Windows.Forms.RadioButton
    Friend WithEvents lblSaberForm As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents btnClearResult As System.Windows.Forms.Button
    Friend WithEvents btnResetAll As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents radMainMassCritNo As System.Windows.Forms.RadioButton
    Friend WithEvents radMainMassCritYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblMainMassCritRange As System.Windows.Forms.Label
    Friend WithEvents txtMainMassCritHigh As System.Windows.Forms.TextBox
    Friend WithEvents lblMainMassCritDash As System.Windows.Forms.Label
    Friend WithEvents txtMainMassCritLow As System.Windows.Forms.TextBox
    Friend WithEvents txtOffHigh As System.Windows.Forms.TextBox
    Friend WithEvents lblOffRangeDash As System.Windows.Forms.Label
    Friend WithEvents txtOffLow As System.Windows.Forms.TextBox
    Friend WithEvents txtSneak As System.Windows.Forms.TextBox
    Friend WithEvents cboWeaponType As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecialAttack As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents radKotorI As System.Windows.Forms.RadioButton
    Friend WithEvents radKotorII As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMainThreat As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMainCritMod As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtOffCritMod As System.Windows.Forms.TextBox
    Friend WithEvents lblOffCritMod As System.Windows.Forms.Label
    Friend WithEvents txtOffThreat As System.Windows.Forms.TextBox
    Friend WithEvents lblOffThreatHigh As System.Windows.Forms.Label
    Friend WithEvents lblOffThreatDash As System.Windows.Forms.Label
    Friend WithEvents txtOffMassCritLow As System.Windows.Forms.TextBox
    Friend WithEvents txtOffMassCritHigh As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radOffKeenNo As System.Windows.Forms.RadioButton
    Friend WithEvents radOffKeenYes As System.Windows.Forms.RadioButton
    Friend WithEvents lblOffMassCritDash As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents radOffMassCritYes As System.Windows.Forms.RadioButton
    Friend WithEvents radOffMassCritNo As System.Windows.Forms.RadioButton
    Friend WithEvents lblOffMassCritRange As System.Windows.Forms.Label
    Friend WithEvents lblOffMassCrit As System.Windows.Forms.Label
    Friend WithEvents lblOffKeen As System.Windows.Forms.Label
    Friend WithEvents lblOffThreat As System.Windows.Forms.Label
    Friend WithEvents pnlOffhand As System.Windows.Forms.Panel
    Friend WithEvents cboSaberForm As System.Windows.Forms.ComboBox

End Class
