Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(117, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 15)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Perk´s"
        '
        'ResRecon
        '
        Me.ResRecon.AutoSize = True
        Me.ResRecon.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRecon.ForeColor = System.Drawing.Color.White
        Me.ResRecon.Location = New System.Drawing.Point(120, 165)
        Me.ResRecon.Name = "ResRecon"
        Me.ResRecon.Size = New System.Drawing.Size(58, 17)
        Me.ResRecon.TabIndex = 58
        Me.ResRecon.Text = "Recon"
        Me.ResRecon.UseVisualStyleBackColor = False
        '
        'ResRevenge
        '
        Me.ResRevenge.AutoSize = True
        Me.ResRevenge.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRevenge.ForeColor = System.Drawing.Color.White
        Me.ResRevenge.Location = New System.Drawing.Point(119, 362)
        Me.ResRevenge.Name = "ResRevenge"
        Me.ResRevenge.Size = New System.Drawing.Size(70, 17)
        Me.ResRevenge.TabIndex = 57
        Me.ResRevenge.Text = "Revenge"
        Me.ResRevenge.UseVisualStyleBackColor = False
        '
        'ResHollowPoints
        '
        Me.ResHollowPoints.AutoSize = True
        Me.ResHollowPoints.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResHollowPoints.ForeColor = System.Drawing.Color.White
        Me.ResHollowPoints.Location = New System.Drawing.Point(119, 314)
        Me.ResHollowPoints.Name = "ResHollowPoints"
        Me.ResHollowPoints.Size = New System.Drawing.Size(90, 17)
        Me.ResHollowPoints.TabIndex = 56
        Me.ResHollowPoints.Text = "Hollow Points"
        Me.ResHollowPoints.UseVisualStyleBackColor = False
        '
        'ResFinalStand
        '
        Me.ResFinalStand.AutoSize = True
        Me.ResFinalStand.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResFinalStand.ForeColor = System.Drawing.Color.White
        Me.ResFinalStand.Location = New System.Drawing.Point(120, 298)
        Me.ResFinalStand.Name = "ResFinalStand"
        Me.ResFinalStand.Size = New System.Drawing.Size(79, 17)
        Me.ResFinalStand.TabIndex = 55
        Me.ResFinalStand.Text = "Final Stand"
        Me.ResFinalStand.UseVisualStyleBackColor = False
        '
        'ResMartyrium
        '
        Me.ResMartyrium.AutoSize = True
        Me.ResMartyrium.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMartyrium.ForeColor = System.Drawing.Color.White
        Me.ResMartyrium.Location = New System.Drawing.Point(119, 346)
        Me.ResMartyrium.Name = "ResMartyrium"
        Me.ResMartyrium.Size = New System.Drawing.Size(71, 17)
        Me.ResMartyrium.TabIndex = 54
        Me.ResMartyrium.Text = "Martyrium"
        Me.ResMartyrium.UseVisualStyleBackColor = False
        '
        'ResDeadmanHand
        '
        Me.ResDeadmanHand.AutoSize = True
        Me.ResDeadmanHand.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResDeadmanHand.ForeColor = System.Drawing.Color.White
        Me.ResDeadmanHand.Location = New System.Drawing.Point(120, 282)
        Me.ResDeadmanHand.Name = "ResDeadmanHand"
        Me.ResDeadmanHand.Size = New System.Drawing.Size(106, 17)
        Me.ResDeadmanHand.TabIndex = 53
        Me.ResDeadmanHand.Text = "Deadman's hand"
        Me.ResDeadmanHand.UseVisualStyleBackColor = False
        '
        'ResJuiced
        '
        Me.ResJuiced.AutoSize = True
        Me.ResJuiced.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResJuiced.ForeColor = System.Drawing.Color.White
        Me.ResJuiced.Location = New System.Drawing.Point(119, 330)
        Me.ResJuiced.Name = "ResJuiced"
        Me.ResJuiced.Size = New System.Drawing.Size(57, 17)
        Me.ResJuiced.TabIndex = 52
        Me.ResJuiced.Text = "Juiced"
        Me.ResJuiced.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(117, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 15)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "DeathStreak´s"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(6, 265)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Tactical´s"
        '
        'ResTacticalInsertion
        '
        Me.ResTacticalInsertion.AutoSize = True
        Me.ResTacticalInsertion.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResTacticalInsertion.ForeColor = System.Drawing.Color.White
        Me.ResTacticalInsertion.Location = New System.Drawing.Point(9, 395)
        Me.ResTacticalInsertion.Name = "ResTacticalInsertion"
        Me.ResTacticalInsertion.Size = New System.Drawing.Size(107, 17)
        Me.ResTacticalInsertion.TabIndex = 49
        Me.ResTacticalInsertion.Text = "Tactical Insertion"
        Me.ResTacticalInsertion.UseVisualStyleBackColor = False
        '
        'ResSmokeGrenade
        '
        Me.ResSmokeGrenade.AutoSize = True
        Me.ResSmokeGrenade.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSmokeGrenade.ForeColor = System.Drawing.Color.White
        Me.ResSmokeGrenade.Location = New System.Drawing.Point(9, 363)
        Me.ResSmokeGrenade.Name = "ResSmokeGrenade"
        Me.ResSmokeGrenade.Size = New System.Drawing.Size(103, 17)
        Me.ResSmokeGrenade.TabIndex = 47
        Me.ResSmokeGrenade.Text = "Smoke Grenade"
        Me.ResSmokeGrenade.UseVisualStyleBackColor = False
        '
        'ResSemtex
        '
        Me.ResSemtex.AutoSize = True
        Me.ResSemtex.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSemtex.ForeColor = System.Drawing.Color.White
        Me.ResSemtex.Location = New System.Drawing.Point(460, 363)
        Me.ResSemtex.Name = "ResSemtex"
        Me.ResSemtex.Size = New System.Drawing.Size(61, 17)
        Me.ResSemtex.TabIndex = 46
        Me.ResSemtex.Text = "Semtex"
        Me.ResSemtex.UseVisualStyleBackColor = False
        '
        'ResScrambler
        '
        Me.ResScrambler.AutoSize = True
        Me.ResScrambler.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResScrambler.ForeColor = System.Drawing.Color.White
        Me.ResScrambler.Location = New System.Drawing.Point(9, 347)
        Me.ResScrambler.Name = "ResScrambler"
        Me.ResScrambler.Size = New System.Drawing.Size(73, 17)
        Me.ResScrambler.TabIndex = 45
        Me.ResScrambler.Text = "Scrambler"
        Me.ResScrambler.UseVisualStyleBackColor = False
        '
        'ResTrophySystem
        '
        Me.ResTrophySystem.AutoSize = True
        Me.ResTrophySystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResTrophySystem.ForeColor = System.Drawing.Color.White
        Me.ResTrophySystem.Location = New System.Drawing.Point(9, 379)
        Me.ResTrophySystem.Name = "ResTrophySystem"
        Me.ResTrophySystem.Size = New System.Drawing.Size(96, 17)
        Me.ResTrophySystem.TabIndex = 44
        Me.ResTrophySystem.Text = "Trophy System"
        Me.ResTrophySystem.UseVisualStyleBackColor = False
        '
        'ResPortableRadar
        '
        Me.ResPortableRadar.AutoSize = True
        Me.ResPortableRadar.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPortableRadar.ForeColor = System.Drawing.Color.White
        Me.ResPortableRadar.Location = New System.Drawing.Point(9, 315)
        Me.ResPortableRadar.Name = "ResPortableRadar"
        Me.ResPortableRadar.Size = New System.Drawing.Size(97, 17)
        Me.ResPortableRadar.TabIndex = 43
        Me.ResPortableRadar.Text = "Portable Radar"
        Me.ResPortableRadar.UseVisualStyleBackColor = False
        '
        'ResThrowingKnife
        '
        Me.ResThrowingKnife.AutoSize = True
        Me.ResThrowingKnife.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResThrowingKnife.ForeColor = System.Drawing.Color.White
        Me.ResThrowingKnife.Location = New System.Drawing.Point(460, 379)
        Me.ResThrowingKnife.Name = "ResThrowingKnife"
        Me.ResThrowingKnife.Size = New System.Drawing.Size(97, 17)
        Me.ResThrowingKnife.TabIndex = 42
        Me.ResThrowingKnife.Text = "Throwing Knife"
        Me.ResThrowingKnife.UseVisualStyleBackColor = False
        '
        'ResEMP
        '
        Me.ResEMP.AutoSize = True
        Me.ResEMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResEMP.ForeColor = System.Drawing.Color.White
        Me.ResEMP.Location = New System.Drawing.Point(9, 283)
        Me.ResEMP.Name = "ResEMP"
        Me.ResEMP.Size = New System.Drawing.Size(93, 17)
        Me.ResEMP.TabIndex = 41
        Me.ResEMP.Text = "EMP Grenade"
        Me.ResEMP.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.CheckBox10.ForeColor = System.Drawing.Color.White
        Me.CheckBox10.Location = New System.Drawing.Point(9, 299)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox10.TabIndex = 40
        Me.CheckBox10.Text = "Flash Grenade"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'ResBouncingBetty
        '
        Me.ResBouncingBetty.AutoSize = True
        Me.ResBouncingBetty.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResBouncingBetty.ForeColor = System.Drawing.Color.White
        Me.ResBouncingBetty.Location = New System.Drawing.Point(460, 315)
        Me.ResBouncingBetty.Name = "ResBouncingBetty"
        Me.ResBouncingBetty.Size = New System.Drawing.Size(98, 17)
        Me.ResBouncingBetty.TabIndex = 39
        Me.ResBouncingBetty.Text = "Bouncing Betty"
        Me.ResBouncingBetty.UseVisualStyleBackColor = False
        '
        'ResStunGrenade
        '
        Me.ResStunGrenade.AutoSize = True
        Me.ResStunGrenade.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResStunGrenade.ForeColor = System.Drawing.Color.White
        Me.ResStunGrenade.Location = New System.Drawing.Point(9, 331)
        Me.ResStunGrenade.Name = "ResStunGrenade"
        Me.ResStunGrenade.Size = New System.Drawing.Size(92, 17)
        Me.ResStunGrenade.TabIndex = 37
        Me.ResStunGrenade.Text = "Stun Grenade"
        Me.ResStunGrenade.UseVisualStyleBackColor = False
        '
        'ResClaymore
        '
        Me.ResClaymore.AutoSize = True
        Me.ResClaymore.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResClaymore.ForeColor = System.Drawing.Color.White
        Me.ResClaymore.Location = New System.Drawing.Point(460, 331)
        Me.ResClaymore.Name = "ResClaymore"
        Me.ResClaymore.Size = New System.Drawing.Size(72, 17)
        Me.ResClaymore.TabIndex = 36
        Me.ResClaymore.Text = "Claymore "
        Me.ResClaymore.UseVisualStyleBackColor = False
        '
        'ResC4
        '
        Me.ResC4.AutoSize = True
        Me.ResC4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResC4.ForeColor = System.Drawing.Color.White
        Me.ResC4.Location = New System.Drawing.Point(460, 347)
        Me.ResC4.Name = "ResC4"
        Me.ResC4.Size = New System.Drawing.Size(39, 17)
        Me.ResC4.TabIndex = 35
        Me.ResC4.Text = "C4"
        Me.ResC4.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(457, 297)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 15)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Lethal´s"
        '
        'ResTacticalKnife
        '
        Me.ResTacticalKnife.AutoSize = True
        Me.ResTacticalKnife.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResTacticalKnife.ForeColor = System.Drawing.Color.White
        Me.ResTacticalKnife.Location = New System.Drawing.Point(9, 229)
        Me.ResTacticalKnife.Name = "ResTacticalKnife"
        Me.ResTacticalKnife.Size = New System.Drawing.Size(91, 17)
        Me.ResTacticalKnife.TabIndex = 33
        Me.ResTacticalKnife.Text = "Tactical Knife"
        Me.ResTacticalKnife.UseVisualStyleBackColor = False
        '
        'ResVariableZoom
        '
        Me.ResVariableZoom.AutoSize = True
        Me.ResVariableZoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResVariableZoom.ForeColor = System.Drawing.Color.White
        Me.ResVariableZoom.Location = New System.Drawing.Point(9, 245)
        Me.ResVariableZoom.Name = "ResVariableZoom"
        Me.ResVariableZoom.Size = New System.Drawing.Size(94, 17)
        Me.ResVariableZoom.TabIndex = 32
        Me.ResVariableZoom.Text = "Variable Zoom"
        Me.ResVariableZoom.UseVisualStyleBackColor = False
        '
        'ResShotgun
        '
        Me.ResShotgun.AutoSize = True
        Me.ResShotgun.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResShotgun.ForeColor = System.Drawing.Color.White
        Me.ResShotgun.Location = New System.Drawing.Point(9, 181)
        Me.ResShotgun.Name = "ResShotgun"
        Me.ResShotgun.Size = New System.Drawing.Size(66, 17)
        Me.ResShotgun.TabIndex = 31
        Me.ResShotgun.Text = "Shotgun"
        Me.ResShotgun.UseVisualStyleBackColor = False
        '
        'ResHybrid
        '
        Me.ResHybrid.AutoSize = True
        Me.ResHybrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResHybrid.ForeColor = System.Drawing.Color.White
        Me.ResHybrid.Location = New System.Drawing.Point(9, 133)
        Me.ResHybrid.Name = "ResHybrid"
        Me.ResHybrid.Size = New System.Drawing.Size(90, 17)
        Me.ResHybrid.TabIndex = 30
        Me.ResHybrid.Text = "Hybrid Scope"
        Me.ResHybrid.UseVisualStyleBackColor = False
        '
        'ResRapidFire
        '
        Me.ResRapidFire.AutoSize = True
        Me.ResRapidFire.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRapidFire.ForeColor = System.Drawing.Color.White
        Me.ResRapidFire.Location = New System.Drawing.Point(9, 165)
        Me.ResRapidFire.Name = "ResRapidFire"
        Me.ResRapidFire.Size = New System.Drawing.Size(74, 17)
        Me.ResRapidFire.TabIndex = 29
        Me.ResRapidFire.Text = "Rapid Fire"
        Me.ResRapidFire.UseVisualStyleBackColor = False
        '
        'ResSuppressor
        '
        Me.ResSuppressor.AutoSize = True
        Me.ResSuppressor.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSuppressor.ForeColor = System.Drawing.Color.White
        Me.ResSuppressor.Location = New System.Drawing.Point(9, 197)
        Me.ResSuppressor.Name = "ResSuppressor"
        Me.ResSuppressor.Size = New System.Drawing.Size(79, 17)
        Me.ResSuppressor.TabIndex = 28
        Me.ResSuppressor.Text = "Suppressor"
        Me.ResSuppressor.UseVisualStyleBackColor = False
        '
        'ResHoLo
        '
        Me.ResHoLo.AutoSize = True
        Me.ResHoLo.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResHoLo.ForeColor = System.Drawing.Color.White
        Me.ResHoLo.Location = New System.Drawing.Point(9, 101)
        Me.ResHoLo.Name = "ResHoLo"
        Me.ResHoLo.Size = New System.Drawing.Size(110, 17)
        Me.ResHoLo.TabIndex = 27
        Me.ResHoLo.Text = "Holographic Sight"
        Me.ResHoLo.UseVisualStyleBackColor = False
        '
        'ResHeartbeat
        '
        Me.ResHeartbeat.AutoSize = True
        Me.ResHeartbeat.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResHeartbeat.ForeColor = System.Drawing.Color.White
        Me.ResHeartbeat.Location = New System.Drawing.Point(9, 117)
        Me.ResHeartbeat.Name = "ResHeartbeat"
        Me.ResHeartbeat.Size = New System.Drawing.Size(109, 17)
        Me.ResHeartbeat.TabIndex = 26
        Me.ResHeartbeat.Text = "Heartbeat Sensor"
        Me.ResHeartbeat.UseVisualStyleBackColor = False
        '
        'ResGrenadeLauncher
        '
        Me.ResGrenadeLauncher.AutoSize = True
        Me.ResGrenadeLauncher.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResGrenadeLauncher.ForeColor = System.Drawing.Color.White
        Me.ResGrenadeLauncher.Location = New System.Drawing.Point(9, 69)
        Me.ResGrenadeLauncher.Name = "ResGrenadeLauncher"
        Me.ResGrenadeLauncher.Size = New System.Drawing.Size(112, 17)
        Me.ResGrenadeLauncher.TabIndex = 25
        Me.ResGrenadeLauncher.Text = "GrenadeLauncher"
        Me.ResGrenadeLauncher.UseVisualStyleBackColor = False
        '
        'ResGrip
        '
        Me.ResGrip.AutoSize = True
        Me.ResGrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResGrip.ForeColor = System.Drawing.Color.White
        Me.ResGrip.Location = New System.Drawing.Point(9, 85)
        Me.ResGrip.Name = "ResGrip"
        Me.ResGrip.Size = New System.Drawing.Size(45, 17)
        Me.ResGrip.TabIndex = 24
        Me.ResGrip.Text = "Grip"
        Me.ResGrip.UseVisualStyleBackColor = False
        '
        'ResExtendedMags
        '
        Me.ResExtendedMags.AutoSize = True
        Me.ResExtendedMags.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResExtendedMags.ForeColor = System.Drawing.Color.White
        Me.ResExtendedMags.Location = New System.Drawing.Point(9, 53)
        Me.ResExtendedMags.Name = "ResExtendedMags"
        Me.ResExtendedMags.Size = New System.Drawing.Size(100, 17)
        Me.ResExtendedMags.TabIndex = 23
        Me.ResExtendedMags.Text = "Extended Mags"
        Me.ResExtendedMags.UseVisualStyleBackColor = False
        '
        'ResThermal
        '
        Me.ResThermal.AutoSize = True
        Me.ResThermal.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResThermal.ForeColor = System.Drawing.Color.White
        Me.ResThermal.Location = New System.Drawing.Point(9, 213)
        Me.ResThermal.Name = "ResThermal"
        Me.ResThermal.Size = New System.Drawing.Size(64, 17)
        Me.ResThermal.TabIndex = 22
        Me.ResThermal.Text = "Thermal"
        Me.ResThermal.UseVisualStyleBackColor = False
        '
        'ResRedDot
        '
        Me.ResRedDot.AutoSize = True
        Me.ResRedDot.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRedDot.ForeColor = System.Drawing.Color.White
        Me.ResRedDot.Location = New System.Drawing.Point(9, 149)
        Me.ResRedDot.Name = "ResRedDot"
        Me.ResRedDot.Size = New System.Drawing.Size(93, 17)
        Me.ResRedDot.TabIndex = 21
        Me.ResRedDot.Text = "Red Dot Sight"
        Me.ResRedDot.UseVisualStyleBackColor = False
        '
        'ResAkimbo
        '
        Me.ResAkimbo.AutoSize = True
        Me.ResAkimbo.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAkimbo.ForeColor = System.Drawing.Color.White
        Me.ResAkimbo.Location = New System.Drawing.Point(9, 37)
        Me.ResAkimbo.Name = "ResAkimbo"
        Me.ResAkimbo.Size = New System.Drawing.Size(61, 17)
        Me.ResAkimbo.TabIndex = 20
        Me.ResAkimbo.Text = "Akimbo"
        Me.ResAkimbo.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Attachment´s"
        '
        'ResAcog
        '
        Me.ResAcog.AutoSize = True
        Me.ResAcog.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAcog.ForeColor = System.Drawing.Color.White
        Me.ResAcog.Location = New System.Drawing.Point(9, 21)
        Me.ResAcog.Name = "ResAcog"
        Me.ResAcog.Size = New System.Drawing.Size(90, 17)
        Me.ResAcog.TabIndex = 18
        Me.ResAcog.Text = "ACOG Scope"
        Me.ResAcog.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.MButton8)
        Me.TabPage2.Controls.Add(Me.MButton6)
        Me.TabPage2.Controls.Add(Me.MButton7)
        Me.TabPage2.Controls.Add(Me.MButton5)
        Me.TabPage2.Controls.Add(Me.MButton4)
        Me.TabPage2.Controls.Add(Me.PanT1C1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(610, 420)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Axis Classes"
        '
        'PanT1C1
        '
        Me.PanT1C1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanT1C1.Controls.Add(Me.lblCCA)
        Me.PanT1C1.Controls.Add(Me.Launchers)
        Me.PanT1C1.Controls.Add(Me.txtTC1Name)
        Me.PanT1C1.Controls.Add(Me.CheckBox1)
        Me.PanT1C1.Controls.Add(Me.PriPerk1)
        Me.PanT1C1.Controls.Add(Me.ListSecin)
        Me.PanT1C1.Controls.Add(Me.Label26)
        Me.PanT1C1.Controls.Add(Me.HandGun)
        Me.PanT1C1.Controls.Add(Me.Label21)
        Me.PanT1C1.Controls.Add(Me.PriPerk2)
        Me.PanT1C1.Controls.Add(Me.Label27)
        Me.PanT1C1.Controls.Add(Me.PriFertig)
        Me.PanT1C1.Controls.Add(Me.ListPerk3)
        Me.PanT1C1.Controls.Add(Me.Label25)
        Me.PanT1C1.Controls.Add(Me.ListPrim)
        Me.PanT1C1.Controls.Add(Me.MachinePistols)
        Me.PanT1C1.Controls.Add(Me.ListLet)
        Me.PanT1C1.Controls.Add(Me.Label24)
        Me.PanT1C1.Controls.Add(Me.btnSetTC1Name)
        Me.PanT1C1.Controls.Add(Me.Assault)
        Me.PanT1C1.Controls.Add(Me.Label22)
        Me.PanT1C1.Controls.Add(Me.ListDeath)
        Me.PanT1C1.Controls.Add(Me.Shoutgun)
        Me.PanT1C1.Controls.Add(Me.SuBMA)
        Me.PanT1C1.Controls.Add(Me.Label20)
        Me.PanT1C1.Controls.Add(Me.ListPerk1)
        Me.PanT1C1.Controls.Add(Me.SecPerk)
        Me.PanT1C1.Controls.Add(Me.ListPerk2)
        Me.PanT1C1.Controls.Add(Me.Label19)
        Me.PanT1C1.Controls.Add(Me.Sniper)
        Me.PanT1C1.Controls.Add(Me.lightMa)
        Me.PanT1C1.Controls.Add(Me.ListTac)
        Me.PanT1C1.Controls.Add(Me.Label23)
        Me.PanT1C1.Controls.Add(Me.btnShowTC1)
        Me.PanT1C1.Location = New System.Drawing.Point(2, 41)
        Me.PanT1C1.Name = "PanT1C1"
        Me.PanT1C1.Size = New System.Drawing.Size(605, 338)
        Me.PanT1C1.TabIndex = 116
        '
        'lblCCA
        '
        Me.lblCCA.AutoSize = True
        Me.lblCCA.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblCCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCA.ForeColor = System.Drawing.Color.White
        Me.lblCCA.Location = New System.Drawing.Point(221, 256)
        Me.lblCCA.Name = "lblCCA"
        Me.lblCCA.Size = New System.Drawing.Size(204, 31)
        Me.lblCCA.TabIndex = 116
        Me.lblCCA.Text = "CustomClass1"
        '
        'Launchers
        '
        Me.Launchers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Launchers.FormattingEnabled = True
        Me.Launchers.Items.AddRange(New Object() {"SMAW", "Javelin", "Stinger", "XM25", "M320 GLM", "RPG-7"})
        Me.Launchers.Location = New System.Drawing.Point(237, 142)
        Me.Launchers.Name = "Launchers"
        Me.Launchers.Size = New System.Drawing.Size(104, 21)
        Me.Launchers.TabIndex = 111
        '
        'txtTC1Name
        '
        Me.txtTC1Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtTC1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTC1Name.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.txtTC1Name.ForeColor = System.Drawing.Color.White
        Me.txtTC1Name.Location = New System.Drawing.Point(108, 14)
        Me.txtTC1Name.Name = "txtTC1Name"
        Me.txtTC1Name.Size = New System.Drawing.Size(339, 20)
        Me.txtTC1Name.TabIndex = 113
        Me.txtTC1Name.Text = "CustomClass1"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(45, 48)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox1.TabIndex = 115
        Me.CheckBox1.Text = "Class In Use?!"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'PriPerk1
        '
        Me.PriPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk1.FormattingEnabled = True
        Me.PriPerk1.Location = New System.Drawing.Point(368, 84)
        Me.PriPerk1.Name = "PriPerk1"
        Me.PriPerk1.Size = New System.Drawing.Size(95, 21)
        Me.PriPerk1.TabIndex = 92
        '
        'ListSecin
        '
        Me.ListSecin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListSecin.FormattingEnabled = True
        Me.ListSecin.Items.AddRange(New Object() {"Machine Pistols", "Hand Guns", "Launchers"})
        Me.ListSecin.Location = New System.Drawing.Point(119, 142)
        Me.ListSecin.Name = "ListSecin"
        Me.ListSecin.Size = New System.Drawing.Size(112, 21)
        Me.ListSecin.TabIndex = 108
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(235, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(114, 31)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Primary"
        '
        'HandGun
        '
        Me.HandGun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HandGun.FormattingEnabled = True
        Me.HandGun.Items.AddRange(New Object() {"USP .45 Taktik", "P99", "MP412", ".44 Magnum", "Five-Seven", "Desert Eagle"})
        Me.HandGun.Location = New System.Drawing.Point(237, 142)
        Me.HandGun.Name = "HandGun"
        Me.HandGun.Size = New System.Drawing.Size(104, 21)
        Me.HandGun.TabIndex = 107
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(129, 214)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 15)
        Me.Label21.TabIndex = 101
        Me.Label21.Text = "Lethal"
        '
        'PriPerk2
        '
        Me.PriPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk2.FormattingEnabled = True
        Me.PriPerk2.Location = New System.Drawing.Point(478, 84)
        Me.PriPerk2.Name = "PriPerk2"
        Me.PriPerk2.Size = New System.Drawing.Size(95, 21)
        Me.PriPerk2.TabIndex = 91
        Me.PriPerk2.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(42, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 15)
        Me.Label27.TabIndex = 114
        Me.Label27.Text = "Name :"
        '
        'PriFertig
        '
        Me.PriFertig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriFertig.FormattingEnabled = True
        Me.PriFertig.Location = New System.Drawing.Point(258, 84)
        Me.PriFertig.Name = "PriFertig"
        Me.PriFertig.Size = New System.Drawing.Size(95, 21)
        Me.PriFertig.TabIndex = 87
        '
        'ListPerk3
        '
        Me.ListPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk3.FormattingEnabled = True
        Me.ListPerk3.Items.AddRange(New Object() {"Marksman", "Stalker", "Sitrep", "Steady Aim", "Dead Silence"})
        Me.ListPerk3.Location = New System.Drawing.Point(354, 184)
        Me.ListPerk3.Name = "ListPerk3"
        Me.ListPerk3.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk3.TabIndex = 100
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(208, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(153, 31)
        Me.Label25.TabIndex = 109
        Me.Label25.Text = "Secondary"
        '
        'ListPrim
        '
        Me.ListPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPrim.FormattingEnabled = True
        Me.ListPrim.Items.AddRange(New Object() {"Assault Rifles", "Sub Machine Guns", "Light Machine Guns", "Sniper Rifles", "Shoutguns", "Riot Shield"})
        Me.ListPrim.Location = New System.Drawing.Point(12, 84)
        Me.ListPrim.Name = "ListPrim"
        Me.ListPrim.Size = New System.Drawing.Size(121, 21)
        Me.ListPrim.TabIndex = 86
        '
        'MachinePistols
        '
        Me.MachinePistols.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MachinePistols.FormattingEnabled = True
        Me.MachinePistols.Items.AddRange(New Object() {"FMG9", "MP9", "Skorpion", "G18"})
        Me.MachinePistols.Location = New System.Drawing.Point(237, 142)
        Me.MachinePistols.Name = "MachinePistols"
        Me.MachinePistols.Size = New System.Drawing.Size(104, 21)
        Me.MachinePistols.TabIndex = 112
        '
        'ListLet
        '
        Me.ListLet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListLet.FormattingEnabled = True
        Me.ListLet.Items.AddRange(New Object() {"Frag", "Semtex", "Throwing Knife", "Bouncing Betty", "Claymore", "C4"})
        Me.ListLet.Location = New System.Drawing.Point(100, 232)
        Me.ListLet.Name = "ListLet"
        Me.ListLet.Size = New System.Drawing.Size(121, 21)
        Me.ListLet.TabIndex = 102
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(135, 166)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 15)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "Perk 1"
        '
        'Assault
        '
        Me.Assault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Assault.FormattingEnabled = True
        Me.Assault.Items.AddRange(New Object() {"M4A1", "M16A4", "SCAR-L", "CM901", "TYP95", "G36C", "ACR6.8", "MK14", "AK-47", "FAD"})
        Me.Assault.Location = New System.Drawing.Point(139, 84)
        Me.Assault.Name = "Assault"
        Me.Assault.Size = New System.Drawing.Size(104, 21)
        Me.Assault.TabIndex = 90
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(382, 166)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "Perk 3"
        '
        'ListDeath
        '
        Me.ListDeath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDeath.FormattingEnabled = True
        Me.ListDeath.Items.AddRange(New Object() {"Juiced", "Revenge", "Final Stand", "Martyrium", "Deadman's hand", "Hollow Points"})
        Me.ListDeath.Location = New System.Drawing.Point(354, 232)
        Me.ListDeath.Name = "ListDeath"
        Me.ListDeath.Size = New System.Drawing.Size(121, 21)
        Me.ListDeath.TabIndex = 106
        '
        'Shoutgun
        '
        Me.Shoutgun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Shoutgun.FormattingEnabled = True
        Me.Shoutgun.Items.AddRange(New Object() {"USAS12", "KSG12", "SPAS-12", "AA-12", "STRIKER", "MODELL1887"})
        Me.Shoutgun.Location = New System.Drawing.Point(139, 84)
        Me.Shoutgun.Name = "Shoutgun"
        Me.Shoutgun.Size = New System.Drawing.Size(104, 21)
        Me.Shoutgun.TabIndex = 85
        '
        'SuBMA
        '
        Me.SuBMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SuBMA.FormattingEnabled = True
        Me.SuBMA.Items.AddRange(New Object() {"MP5", "UMP45", "PP90M1", "P90", "PM-9", "MP7"})
        Me.SuBMA.Location = New System.Drawing.Point(139, 84)
        Me.SuBMA.Name = "SuBMA"
        Me.SuBMA.Size = New System.Drawing.Size(104, 21)
        Me.SuBMA.TabIndex = 89
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(255, 214)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 15)
        Me.Label20.TabIndex = 103
        Me.Label20.Text = "Tactical"
        '
        'ListPerk1
        '
        Me.ListPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk1.FormattingEnabled = True
        Me.ListPerk1.Items.AddRange(New Object() {"Recon", "Slight of Hand", "Blind Eye", "Extreme Conditioning", "Scavenger"})
        Me.ListPerk1.Location = New System.Drawing.Point(100, 184)
        Me.ListPerk1.Name = "ListPerk1"
        Me.ListPerk1.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk1.TabIndex = 96
        '
        'SecPerk
        '
        Me.SecPerk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecPerk.FormattingEnabled = True
        Me.SecPerk.Location = New System.Drawing.Point(347, 142)
        Me.SecPerk.Name = "SecPerk"
        Me.SecPerk.Size = New System.Drawing.Size(95, 21)
        Me.SecPerk.TabIndex = 110
        Me.SecPerk.Visible = False
        '
        'ListPerk2
        '
        Me.ListPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk2.FormattingEnabled = True
        Me.ListPerk2.Items.AddRange(New Object() {"Quickdraw", "Blast Shield", "Hardline", "Assassin", "Overkill"})
        Me.ListPerk2.Location = New System.Drawing.Point(227, 184)
        Me.ListPerk2.Name = "ListPerk2"
        Me.ListPerk2.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk2.TabIndex = 98
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(371, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 15)
        Me.Label19.TabIndex = 105
        Me.Label19.Text = "DeathStreak"
        '
        'Sniper
        '
        Me.Sniper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sniper.FormattingEnabled = True
        Me.Sniper.Items.AddRange(New Object() {"BARETTKAL.50", "L118A", "DRAGUNOW", "AS50", "RSASS", "MSR"})
        Me.Sniper.Location = New System.Drawing.Point(139, 84)
        Me.Sniper.Name = "Sniper"
        Me.Sniper.Size = New System.Drawing.Size(104, 21)
        Me.Sniper.TabIndex = 88
        '
        'lightMa
        '
        Me.lightMa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lightMa.FormattingEnabled = True
        Me.lightMa.Items.AddRange(New Object() {"L86LSW", "MG36", "PKPPECHNEG", "MK46", "M60E4"})
        Me.lightMa.Location = New System.Drawing.Point(138, 84)
        Me.lightMa.Name = "lightMa"
        Me.lightMa.Size = New System.Drawing.Size(104, 21)
        Me.lightMa.TabIndex = 94
        '
        'ListTac
        '
        Me.ListTac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListTac.FormattingEnabled = True
        Me.ListTac.Items.AddRange(New Object() {"Flash Grenade", "Concussion Grenade", "Scrambler", "EMP Grenade", "Smoke Grenade", "Trophy System", "Tactical Insertion", "Portable Radar"})
        Me.ListTac.Location = New System.Drawing.Point(227, 232)
        Me.ListTac.Name = "ListTac"
        Me.ListTac.Size = New System.Drawing.Size(121, 21)
        Me.ListTac.TabIndex = 104
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(255, 166)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 15)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "Perk 2"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.ListScore)
        Me.TabPage1.Controls.Add(Me.ListCustomClass)
        Me.TabPage1.Controls.Add(Me.lblCustomClass)
        Me.TabPage1.Controls.Add(Me.ListKillStreaks)
        Me.TabPage1.Controls.Add(Me.lblKillStreaks)
        Me.TabPage1.Controls.Add(Me.ListHeadshots)
        Me.TabPage1.Controls.Add(Me.lblHeadshots)
        Me.TabPage1.Controls.Add(Me.List3rd)
        Me.TabPage1.Controls.Add(Me.lbl3rd)
        Me.TabPage1.Controls.Add(Me.ListHardcore)
        Me.TabPage1.Controls.Add(Me.lblHardcore)
        Me.TabPage1.Controls.Add(Me.ListCustomPerks)
        Me.TabPage1.Controls.Add(Me.lblPerks)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.ListHealthRegen)
        Me.TabPage1.Controls.Add(Me.lblHealthRegen)
        Me.TabPage1.Controls.Add(Me.ListMaxHealth)
        Me.TabPage1.Controls.Add(Me.lblMaxHealth)
        Me.TabPage1.Controls.Add(Me.ListLives)
        Me.TabPage1.Controls.Add(Me.lblLives)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.ListFF)
        Me.TabPage1.Controls.Add(Me.lblFF)
        Me.TabPage1.Controls.Add(Me.ListForceSpawn)
        Me.TabPage1.Controls.Add(Me.lblForceSpawn)
        Me.TabPage1.Controls.Add(Me.ListWaveRespawn)
        Me.TabPage1.Controls.Add(Me.lblWaveRespawn)
        Me.TabPage1.Controls.Add(Me.ListRespawn)
        Me.TabPage1.Controls.Add(Me.lblRespawn)
        Me.TabPage1.Controls.Add(Me.ListRadar)
        Me.TabPage1.Controls.Add(Me.lblradar)
        Me.TabPage1.Controls.Add(Me.ListKillCam)
        Me.TabPage1.Controls.Add(Me.lblKillCam)
        Me.TabPage1.Controls.Add(Me.ListSpec)
        Me.TabPage1.Controls.Add(Me.lblSpec)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.ListZufall)
        Me.TabPage1.Controls.Add(Me.ListJuggerWorld)
        Me.TabPage1.Controls.Add(Me.ListJuggerRadar)
        Me.TabPage1.Controls.Add(Me.ListNewJug)
        Me.TabPage1.Controls.Add(Me.ListJugSwitch)
        Me.TabPage1.Controls.Add(Me.ListFlagRadar)
        Me.TabPage1.Controls.Add(Me.lblPlant)
        Me.TabPage1.Controls.Add(Me.ListPlant)
        Me.TabPage1.Controls.Add(Me.ListHaupVer)
        Me.TabPage1.Controls.Add(Me.ListHauptLive)
        Me.TabPage1.Controls.Add(Me.lblMultiBomb)
        Me.TabPage1.Controls.Add(Me.ListMultiBomb)
        Me.TabPage1.Controls.Add(Me.lblRound)
        Me.TabPage1.Controls.Add(Me.ListRoundS)
        Me.TabPage1.Controls.Add(Me.lblDefuse)
        Me.TabPage1.Controls.Add(Me.ListDefuse)
        Me.TabPage1.Controls.Add(Me.lblBombTimer)
        Me.TabPage1.Controls.Add(Me.ListBombTimer)
        Me.TabPage1.Controls.Add(Me.lblScore)
        Me.TabPage1.Controls.Add(Me.ListGameType)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ListTime)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(610, 420)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "GameSettings"
        '
        'ListScore
        '
        Me.ListScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListScore.FormattingEnabled = True
        Me.ListScore.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListScore.Location = New System.Drawing.Point(170, 68)
        Me.ListScore.Name = "ListScore"
        Me.ListScore.Size = New System.Drawing.Size(145, 21)
        Me.ListScore.TabIndex = 75
        '
        'ListCustomClass
        '
        Me.ListCustomClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListCustomClass.FormattingEnabled = True
        Me.ListCustomClass.Items.AddRange(New Object() {"On", "Off"})
        Me.ListCustomClass.Location = New System.Drawing.Point(456, 226)
        Me.ListCustomClass.Name = "ListCustomClass"
        Me.ListCustomClass.Size = New System.Drawing.Size(145, 21)
        Me.ListCustomClass.TabIndex = 73
        '
        'lblCustomClass
        '
        Me.lblCustomClass.AutoSize = True
        Me.lblCustomClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblCustomClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomClass.ForeColor = System.Drawing.Color.White
        Me.lblCustomClass.Location = New System.Drawing.Point(323, 226)
        Me.lblCustomClass.Name = "lblCustomClass"
        Me.lblCustomClass.Size = New System.Drawing.Size(117, 15)
        Me.lblCustomClass.TabIndex = 72
        Me.lblCustomClass.Text = "Custom Classes :"
        '
        'ListKillStreaks
        '
        Me.ListKillStreaks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListKillStreaks.FormattingEnabled = True
        Me.ListKillStreaks.Items.AddRange(New Object() {"On", "Off"})
        Me.ListKillStreaks.Location = New System.Drawing.Point(456, 204)
        Me.ListKillStreaks.Name = "ListKillStreaks"
        Me.ListKillStreaks.Size = New System.Drawing.Size(145, 21)
        Me.ListKillStreaks.TabIndex = 71
        '
        'lblKillStreaks
        '
        Me.lblKillStreaks.AutoSize = True
        Me.lblKillStreaks.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblKillStreaks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKillStreaks.ForeColor = System.Drawing.Color.White
        Me.lblKillStreaks.Location = New System.Drawing.Point(323, 204)
        Me.lblKillStreaks.Name = "lblKillStreaks"
        Me.lblKillStreaks.Size = New System.Drawing.Size(87, 15)
        Me.lblKillStreaks.TabIndex = 70
        Me.lblKillStreaks.Text = "Killstreak´s :"
        '
        'ListHeadshots
        '
        Me.ListHeadshots.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListHeadshots.FormattingEnabled = True
        Me.ListHeadshots.Items.AddRange(New Object() {"On", "Off"})
        Me.ListHeadshots.Location = New System.Drawing.Point(456, 182)
        Me.ListHeadshots.Name = "ListHeadshots"
        Me.ListHeadshots.Size = New System.Drawing.Size(145, 21)
        Me.ListHeadshots.TabIndex = 69
        '
        'lblHeadshots
        '
        Me.lblHeadshots.AutoSize = True
        Me.lblHeadshots.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblHeadshots.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadshots.ForeColor = System.Drawing.Color.White
        Me.lblHeadshots.Location = New System.Drawing.Point(323, 182)
        Me.lblHeadshots.Name = "lblHeadshots"
        Me.lblHeadshots.Size = New System.Drawing.Size(120, 15)
        Me.lblHeadshots.TabIndex = 68
        Me.lblHeadshots.Text = "Headshot´s Only :"
        '
        'List3rd
        '
        Me.List3rd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.List3rd.FormattingEnabled = True
        Me.List3rd.Items.AddRange(New Object() {"On", "Off"})
        Me.List3rd.Location = New System.Drawing.Point(456, 160)
    End Sub

End Class
