Imports System.ComponentModel
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'srcTJUG
        '
        Me.srcTJUG.TabIndex = 12
        Me.srcTJUG.Text = resources.GetString("srcTJUG.Text")
        Me.srcTJUG.Visible = false
        '
        'srcGRND
        '
        Me.srcGRND.Location = New System.Drawing.Point(69, 434)
        Me.srcGRND.Name = "srcGRND"
        Me.srcGRND.Size = New System.Drawing.Size(596, 55)
        Me.srcGRND.TabIndex = 11
        Me.srcGRND.Text = resources.GetString("srcGRND.Text")
        Me.srcGRND.Visible = false
        '
        'srcCONF
        '
        Me.srcCONF.Location = New System.Drawing.Point(60, 434)
        Me.srcCONF.Name = "srcCONF"
        Me.srcCONF.Size = New System.Drawing.Size(596, 55)
        Me.srcCONF.TabIndex = 10
        Me.srcCONF.Text = resources.GetString("srcCONF.Text")
        Me.srcCONF.Visible = false
        '
        'srcTDEF
        '
        Me.srcTDEF.Location = New System.Drawing.Point(43, 422)
        Me.srcTDEF.Name = "srcTDEF"
        Me.srcTDEF.Size = New System.Drawing.Size(596, 55)
        Me.srcTDEF.TabIndex = 9
        Me.srcTDEF.Text = resources.GetString("srcTDEF.Text")
        Me.srcTDEF.Visible = false
        '
        'srcDD
        '
        Me.srcDD.Location = New System.Drawing.Point(63, 434)
        Me.srcDD.Name = "srcDD"
        Me.srcDD.Size = New System.Drawing.Size(596, 55)
        Me.srcDD.TabIndex = 8
        Me.srcDD.Text = resources.GetString("srcDD.Text")
        Me.srcDD.Visible = false
        '
        'srcCTF
        '
        Me.srcCTF.Location = New System.Drawing.Point(71, 422)
        Me.srcCTF.Name = "srcCTF"
        Me.srcCTF.Size = New System.Drawing.Size(596, 55)
        Me.srcCTF.TabIndex = 7
        Me.srcCTF.Text = resources.GetString("srcCTF.Text")
        Me.srcCTF.Visible = false
        '
        'srcKOTH
        '
        Me.srcKOTH.Location = New System.Drawing.Point(65, 383)
        Me.srcKOTH.Name = "srcKOTH"
        Me.srcKOTH.Size = New System.Drawing.Size(596, 55)
        Me.srcKOTH.TabIndex = 6
        Me.srcKOTH.Text = resources.GetString("srcKOTH.Text")
        Me.srcKOTH.Visible = false
        '
        'srcDOM
        '
        Me.srcDOM.Location = New System.Drawing.Point(63, 397)
        Me.srcDOM.Name = "srcDOM"
        Me.srcDOM.Size = New System.Drawing.Size(596, 55)
        Me.srcDOM.TabIndex = 5
        Me.srcDOM.Text = resources.GetString("srcDOM.Text")
        Me.srcDOM.Visible = false
        '
        'srcSAB
        '
        Me.srcSAB.Location = New System.Drawing.Point(53, 422)
        Me.srcSAB.Name = "srcSAB"
        Me.srcSAB.Size = New System.Drawing.Size(596, 55)
        Me.srcSAB.TabIndex = 4
        Me.srcSAB.Text = resources.GetString("srcSAB.Text")
        Me.srcSAB.Visible = false
        '
        'srcSundZ
        '
        Me.srcSundZ.Location = New System.Drawing.Point(68, 422)
        Me.srcSundZ.Name = "srcSundZ"
        Me.srcSundZ.Size = New System.Drawing.Size(596, 55)
        Me.srcSundZ.TabIndex = 3
        Me.srcSundZ.Text = resources.GetString("srcSundZ.Text")
        Me.srcSundZ.Visible = false
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(63, 434)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(596, 55)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = false
        '
        'srcTDM
        '
        Me.srcTDM.Location = New System.Drawing.Point(70, 422)
        Me.srcTDM.Name = "srcTDM"
        Me.srcTDM.Size = New System.Drawing.Size(596, 55)
        Me.srcTDM.TabIndex = 1
        Me.srcTDM.Text = resources.GetString("srcTDM.Text")
        Me.srcTDM.Visible = false
        '
        'srcFFA
        '
        Me.srcFFA.Location = New System.Drawing.Point(86, 434)
        Me.srcFFA.Name = "srcFFA"
        Me.srcFFA.Size = New System.Drawing.Size(596, 55)
        Me.srcFFA.TabIndex = 0
        Me.srcFFA.Text = resources.GetString("srcFFA.Text")
        Me.srcFFA.Visible = false
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.ResSentryGun)
        Me.TabPage3.Controls.Add(Me.ResStrafeRun)
        Me.TabPage3.Controls.Add(Me.ResReaper)
        Me.TabPage3.Controls.Add(Me.ResOsprey)
        Me.TabPage3.Controls.Add(Me.ResRemoteTurret)
        Me.TabPage3.Controls.Add(Me.ResPredator)
        Me.TabPage3.Controls.Add(Me.ResPrecisionAirstrike)
        Me.TabPage3.Controls.Add(Me.ResPaveLow)
        Me.TabPage3.Controls.Add(Me.ResSAMTurret)
        Me.TabPage3.Controls.Add(Me.ResStealthBomber)
        Me.TabPage3.Controls.Add(Me.ResIMS)
        Me.TabPage3.Controls.Add(Me.ResBallisticVests)
        Me.TabPage3.Controls.Add(Me.ResEscortAirdrop)
        Me.TabPage3.Controls.Add(Me.ResJuggernaut)
        Me.TabPage3.Controls.Add(Me.ResCounterUAV)
        Me.TabPage3.Controls.Add(Me.ResAdvancedUAV)
        Me.TabPage3.Controls.Add(Me.ResAC130)
        Me.TabPage3.Controls.Add(Me.ResCarePackage)
        Me.TabPage3.Controls.Add(Me.ResAssaultDrone)
        Me.TabPage3.Controls.Add(Me.ResJuggernautRecon)
        Me.TabPage3.Controls.Add(Me.ResEMPe)
        Me.TabPage3.Controls.Add(Me.ResAH6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.ResAttackHelicopter)
        Me.TabPage3.Controls.Add(Me.ResUSAS12)
        Me.TabPage3.Controls.Add(Me.ResMODELL1887)
        Me.TabPage3.Controls.Add(Me.ResKSG12)
        Me.TabPage3.Controls.Add(Me.ResSTRIKER)
        Me.TabPage3.Controls.Add(Me.ResAA12)
        Me.TabPage3.Controls.Add(Me.ResSPAS12)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.ResRSASS)
        Me.TabPage3.Controls.Add(Me.ResDRAGUNOW)
        Me.TabPage3.Controls.Add(Me.ResBARETTKAL)
        Me.TabPage3.Controls.Add(Me.ResMSR)
        Me.TabPage3.Controls.Add(Me.ResAS50)
        Me.TabPage3.Controls.Add(Me.ResL118A)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.ResM60E4)
        Me.TabPage3.Controls.Add(Me.ResL86LSW)
        Me.TabPage3.Controls.Add(Me.ResPKPPECHNEG)
        Me.TabPage3.Controls.Add(Me.ResMG36)
        Me.TabPage3.Controls.Add(Me.ResMK46)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.ResP90)
        Me.TabPage3.Controls.Add(Me.ResUMP45)
        Me.TabPage3.Controls.Add(Me.ResMP5)
        Me.TabPage3.Controls.Add(Me.ResPM9)
        Me.TabPage3.Controls.Add(Me.ResMP7)
        Me.TabPage3.Controls.Add(Me.ResPP90M1)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.ResTYP95)
        Me.TabPage3.Controls.Add(Me.ResM4A1)
        Me.TabPage3.Controls.Add(Me.ResSCAR)
        Me.TabPage3.Controls.Add(Me.ResM16A4)
        Me.TabPage3.Controls.Add(Me.ResMK14)
        Me.TabPage3.Controls.Add(Me.ResCM901)
        Me.TabPage3.Controls.Add(Me.ResACR)
        Me.TabPage3.Controls.Add(Me.ResG36C)
        Me.TabPage3.Controls.Add(Me.ResAK)
        Me.TabPage3.Controls.Add(Me.ResFAD)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.ResSteadyAim)
        Me.TabPage3.Controls.Add(Me.ResDeadSilence)
        Me.TabPage3.Controls.Add(Me.ResMarksman)
        Me.TabPage3.Controls.Add(Me.ResHardline)
        Me.TabPage3.Controls.Add(Me.ResOverkill)
        Me.TabPage3.Controls.Add(Me.ResStalker)
        Me.TabPage3.Controls.Add(Me.ResQuickdraw)
        Me.TabPage3.Controls.Add(Me.ResBlastShield)
        Me.TabPage3.Controls.Add(Me.ResExtremeConditioning)
        Me.TabPage3.Controls.Add(Me.ResScavenger)
        Me.TabPage3.Controls.Add(Me.ResBlindEye)
        Me.TabPage3.Controls.Add(Me.ResSitrep)
        Me.TabPage3.Controls.Add(Me.ResAssassin)
        Me.TabPage3.Controls.Add(Me.ResSleightofHand)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.ResRecon)
        Me.TabPage3.Controls.Add(Me.ResRevenge)
        Me.TabPage3.Controls.Add(Me.ResHollowPoints)
        Me.TabPage3.Controls.Add(Me.ResFinalStand)
        Me.TabPage3.Controls.Add(Me.ResMartyrium)
        Me.TabPage3.Controls.Add(Me.ResDeadmanHand)
        Me.TabPage3.Controls.Add(Me.ResJuiced)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.ResTacticalInsertion)
        Me.TabPage3.Controls.Add(Me.ResSmokeGrenade)
        Me.TabPage3.Controls.Add(Me.ResSemtex)
        Me.TabPage3.Controls.Add(Me.ResScrambler)
        Me.TabPage3.Controls.Add(Me.ResTrophySystem)
        Me.TabPage3.Controls.Add(Me.ResPortableRadar)
        Me.TabPage3.Controls.Add(Me.ResThrowingKnife)
        Me.TabPage3.Controls.Add(Me.ResEMP)
        Me.TabPage3.Controls.Add(Me.CheckBox10)
        Me.TabPage3.Controls.Add(Me.ResBouncingBetty)
        Me.TabPage3.Controls.Add(Me.ResStunGrenade)
        Me.TabPage3.Controls.Add(Me.ResClaymore)
        Me.TabPage3.Controls.Add(Me.ResC4)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.ResTacticalKnife)
        Me.TabPage3.Controls.Add(Me.ResVariableZoom)
        Me.TabPage3.Controls.Add(Me.ResShotgun)
        Me.TabPage3.Controls.Add(Me.ResHybrid)
        Me.TabPage3.Controls.Add(Me.ResRapidFire)
        Me.TabPage3.Controls.Add(Me.ResSuppressor)
        Me.TabPage3.Controls.Add(Me.ResHoLo)
        Me.TabPage3.Controls.Add(Me.ResHeartbeat)
        Me.TabPage3.Controls.Add(Me.ResGrenadeLauncher)
        Me.TabPage3.Controls.Add(Me.ResGrip)
        Me.TabPage3.Controls.Add(Me.ResExtendedMags)
        Me.TabPage3.Controls.Add(Me.ResThermal)
        Me.TabPage3.Controls.Add(Me.ResRedDot)
        Me.TabPage3.Controls.Add(Me.ResAkimbo)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.ResAcog)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(610, 420)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Weapon Restrict"
        '
        'ResSentryGun
        '
        Me.ResSentryGun.AutoSize = true
        Me.ResSentryGun.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSentryGun.ForeColor = System.Drawing.Color.White
        Me.ResSentryGun.Location = New System.Drawing.Point(239, 379)
        Me.ResSentryGun.Name = "ResSentryGun"
        Me.ResSentryGun.Size = New System.Drawing.Size(79, 17)
        Me.ResSentryGun.TabIndex = 136
        Me.ResSentryGun.Text = "Sentry Gun"
        Me.ResSentryGun.UseVisualStyleBackColor = false
        '
        'ResStrafeRun
        '
        Me.ResStrafeRun.AutoSize = true
        Me.ResStrafeRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResStrafeRun.ForeColor = System.Drawing.Color.White
        Me.ResStrafeRun.Location = New System.Drawing.Point(239, 363)
        Me.ResStrafeRun.Name = "ResStrafeRun"
        Me.ResStrafeRun.Size = New System.Drawing.Size(77, 17)
        Me.ResStrafeRun.TabIndex = 135
        Me.ResStrafeRun.Text = "Strafe Run"
        Me.ResStrafeRun.UseVisualStyleBackColor = false
        '
        'ResReaper
        '
        Me.ResReaper.AutoSize = true
        Me.ResReaper.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResReaper.ForeColor = System.Drawing.Color.White
        Me.ResReaper.Location = New System.Drawing.Point(239, 312)
        Me.ResReaper.Name = "ResReaper"
        Me.ResReaper.Size = New System.Drawing.Size(61, 17)
        Me.ResReaper.TabIndex = 134
        Me.ResReaper.Text = "Reaper"
        Me.ResReaper.UseVisualStyleBackColor = false
        '
        'ResOsprey
        '
        Me.ResOsprey.AutoSize = true
        Me.ResOsprey.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResOsprey.ForeColor = System.Drawing.Color.White
        Me.ResOsprey.Location = New System.Drawing.Point(239, 229)
        Me.ResOsprey.Name = "ResOsprey"
        Me.ResOsprey.Size = New System.Drawing.Size(97, 17)
        Me.ResOsprey.TabIndex = 133
        Me.ResOsprey.Text = "Osprey Gunner"
        Me.ResOsprey.UseVisualStyleBackColor = false
        '
        'ResRemoteTurret
        '
        Me.ResRemoteTurret.AutoSize = true
        Me.ResRemoteTurret.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRemoteTurret.ForeColor = System.Drawing.Color.White
        Me.ResRemoteTurret.Location = New System.Drawing.Point(239, 295)
        Me.ResRemoteTurret.Name = "ResRemoteTurret"
        Me.ResRemoteTurret.Size = New System.Drawing.Size(94, 17)
        Me.ResRemoteTurret.TabIndex = 132
        Me.ResRemoteTurret.Text = "Remote Turret"
        Me.ResRemoteTurret.UseVisualStyleBackColor = false
        '
        'ResPredator
        '
        Me.ResPredator.AutoSize = true
        Me.ResPredator.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPredator.ForeColor = System.Drawing.Color.White
        Me.ResPredator.Location = New System.Drawing.Point(239, 245)
        Me.ResPredator.Name = "ResPredator"
        Me.ResPredator.Size = New System.Drawing.Size(100, 17)
        Me.ResPredator.TabIndex = 131
        Me.ResPredator.Text = "Predator Missile"
        Me.ResPredator.UseVisualStyleBackColor = false
        '
        'ResPrecisionAirstrike
        '
        Me.ResPrecisionAirstrike.AutoSize = true
        Me.ResPrecisionAirstrike.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPrecisionAirstrike.ForeColor = System.Drawing.Color.White
        Me.ResPrecisionAirstrike.Location = New System.Drawing.Point(239, 278)
        Me.ResPrecisionAirstrike.Name = "ResPrecisionAirstrike"
        Me.ResPrecisionAirstrike.Size = New System.Drawing.Size(109, 17)
        Me.ResPrecisionAirstrike.TabIndex = 130
        Me.ResPrecisionAirstrike.Text = "Precision Airstrike"
        Me.ResPrecisionAirstrike.UseVisualStyleBackColor = false
        '
        'ResPaveLow
        '
        Me.ResPaveLow.AutoSize = true
        Me.ResPaveLow.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPaveLow.ForeColor = System.Drawing.Color.White
        Me.ResPaveLow.Location = New System.Drawing.Point(239, 261)
        Me.ResPaveLow.Name = "ResPaveLow"
        Me.ResPaveLow.Size = New System.Drawing.Size(74, 17)
        Me.ResPaveLow.TabIndex = 129
        Me.ResPaveLow.Text = "Pave Low"
        Me.ResPaveLow.UseVisualStyleBackColor = false
        '
        'ResSAMTurret
        '
        Me.ResSAMTurret.AutoSize = true
        Me.ResSAMTurret.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSAMTurret.ForeColor = System.Drawing.Color.White
        Me.ResSAMTurret.Location = New System.Drawing.Point(239, 330)
        Me.ResSAMTurret.Name = "ResSAMTurret"
        Me.ResSAMTurret.Size = New System.Drawing.Size(80, 17)
        Me.ResSAMTurret.TabIndex = 128
        Me.ResSAMTurret.Text = "SAM Turret"
        Me.ResSAMTurret.UseVisualStyleBackColor = false
        '
        'ResStealthBomber
        '
        Me.ResStealthBomber.AutoSize = true
        Me.ResStealthBomber.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResStealthBomber.ForeColor = System.Drawing.Color.White
        Me.ResStealthBomber.Location = New System.Drawing.Point(239, 347)
        Me.ResStealthBomber.Name = "ResStealthBomber"
        Me.ResStealthBomber.Size = New System.Drawing.Size(98, 17)
        Me.ResStealthBomber.TabIndex = 127
        Me.ResStealthBomber.Text = "Stealth Bomber"
        Me.ResStealthBomber.UseVisualStyleBackColor = false
        '
        'ResIMS
        '
        Me.ResIMS.AutoSize = true
        Me.ResIMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResIMS.ForeColor = System.Drawing.Color.White
        Me.ResIMS.Location = New System.Drawing.Point(239, 181)
        Me.ResIMS.Name = "ResIMS"
        Me.ResIMS.Size = New System.Drawing.Size(54, 17)
        Me.ResIMS.TabIndex = 126
        Me.ResIMS.Text = "I.M.S."
        Me.ResIMS.UseVisualStyleBackColor = false
        '
        'ResBallisticVests
        '
        Me.ResBallisticVests.AutoSize = true
        Me.ResBallisticVests.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResBallisticVests.ForeColor = System.Drawing.Color.White
        Me.ResBallisticVests.Location = New System.Drawing.Point(239, 100)
        Me.ResBallisticVests.Name = "ResBallisticVests"
        Me.ResBallisticVests.Size = New System.Drawing.Size(90, 17)
        Me.ResBallisticVests.TabIndex = 125
        Me.ResBallisticVests.Text = "Ballistic Vests"
        Me.ResBallisticVests.UseVisualStyleBackColor = false
        '
        'ResEscortAirdrop
        '
        Me.ResEscortAirdrop.AutoSize = true
        Me.ResEscortAirdrop.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResEscortAirdrop.ForeColor = System.Drawing.Color.White
        Me.ResEscortAirdrop.Location = New System.Drawing.Point(239, 165)
        Me.ResEscortAirdrop.Name = "ResEscortAirdrop"
        Me.ResEscortAirdrop.Size = New System.Drawing.Size(92, 17)
        Me.ResEscortAirdrop.TabIndex = 124
        Me.ResEscortAirdrop.Text = "Escort Airdrop"
        Me.ResEscortAirdrop.UseVisualStyleBackColor = false
        '
        'ResJuggernaut
        '
        Me.ResJuggernaut.AutoSize = true
        Me.ResJuggernaut.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResJuggernaut.ForeColor = System.Drawing.Color.White
        Me.ResJuggernaut.Location = New System.Drawing.Point(239, 197)
        Me.ResJuggernaut.Name = "ResJuggernaut"
        Me.ResJuggernaut.Size = New System.Drawing.Size(79, 17)
        Me.ResJuggernaut.TabIndex = 123
        Me.ResJuggernaut.Text = "Juggernaut"
        Me.ResJuggernaut.UseVisualStyleBackColor = false
        '
        'ResCounterUAV
        '
        Me.ResCounterUAV.AutoSize = true
        Me.ResCounterUAV.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResCounterUAV.ForeColor = System.Drawing.Color.White
        Me.ResCounterUAV.Location = New System.Drawing.Point(239, 134)
        Me.ResCounterUAV.Name = "ResCounterUAV"
        Me.ResCounterUAV.Size = New System.Drawing.Size(88, 17)
        Me.ResCounterUAV.TabIndex = 122
        Me.ResCounterUAV.Text = "Counter UAV"
        Me.ResCounterUAV.UseVisualStyleBackColor = false
        '
        'ResAdvancedUAV
        '
        Me.ResAdvancedUAV.AutoSize = true
        Me.ResAdvancedUAV.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAdvancedUAV.ForeColor = System.Drawing.Color.White
        Me.ResAdvancedUAV.Location = New System.Drawing.Point(239, 85)
        Me.ResAdvancedUAV.Name = "ResAdvancedUAV"
        Me.ResAdvancedUAV.Size = New System.Drawing.Size(100, 17)
        Me.ResAdvancedUAV.TabIndex = 121
        Me.ResAdvancedUAV.Text = "Advanced UAV"
        Me.ResAdvancedUAV.UseVisualStyleBackColor = false
        '
        'ResAC130
        '
        Me.ResAC130.AutoSize = true
        Me.ResAC130.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAC130.ForeColor = System.Drawing.Color.White
        Me.ResAC130.Location = New System.Drawing.Point(239, 69)
        Me.ResAC130.Name = "ResAC130"
        Me.ResAC130.Size = New System.Drawing.Size(58, 17)
        Me.ResAC130.TabIndex = 120
        Me.ResAC130.Text = "AC130"
        Me.ResAC130.UseVisualStyleBackColor = false
        '
        'ResCarePackage
        '
        Me.ResCarePackage.AutoSize = true
        Me.ResCarePackage.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResCarePackage.ForeColor = System.Drawing.Color.White
        Me.ResCarePackage.Location = New System.Drawing.Point(239, 118)
        Me.ResCarePackage.Name = "ResCarePackage"
        Me.ResCarePackage.Size = New System.Drawing.Size(94, 17)
        Me.ResCarePackage.TabIndex = 119
        Me.ResCarePackage.Text = "Care Package"
        Me.ResCarePackage.UseVisualStyleBackColor = false
        '
        'ResAssaultDrone
        '
        Me.ResAssaultDrone.AutoSize = true
        Me.ResAssaultDrone.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAssaultDrone.ForeColor = System.Drawing.Color.White
        Me.ResAssaultDrone.Location = New System.Drawing.Point(239, 53)
        Me.ResAssaultDrone.Name = "ResAssaultDrone"
        Me.ResAssaultDrone.Size = New System.Drawing.Size(92, 17)
        Me.ResAssaultDrone.TabIndex = 118
        Me.ResAssaultDrone.Text = "Assault Drone"
        Me.ResAssaultDrone.UseVisualStyleBackColor = false
        '
        'ResJuggernautRecon
        '
        Me.ResJuggernautRecon.AutoSize = true
        Me.ResJuggernautRecon.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResJuggernautRecon.ForeColor = System.Drawing.Color.White
        Me.ResJuggernautRecon.Location = New System.Drawing.Point(239, 213)
        Me.ResJuggernautRecon.Name = "ResJuggernautRecon"
        Me.ResJuggernautRecon.Size = New System.Drawing.Size(114, 17)
        Me.ResJuggernautRecon.TabIndex = 117
        Me.ResJuggernautRecon.Text = "Juggernaut Recon"
        Me.ResJuggernautRecon.UseVisualStyleBackColor = false
        '
        'ResEMPe
        '
        Me.ResEMPe.AutoSize = true
        Me.ResEMPe.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResEMPe.ForeColor = System.Drawing.Color.White
        Me.ResEMPe.Location = New System.Drawing.Point(239, 149)
        Me.ResEMPe.Name = "ResEMPe"
        Me.ResEMPe.Size = New System.Drawing.Size(49, 17)
        Me.ResEMPe.TabIndex = 116
        Me.ResEMPe.Text = "EMP"
        Me.ResEMPe.UseVisualStyleBackColor = false
        '
        'ResAH6
        '
        Me.ResAH6.AutoSize = true
        Me.ResAH6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAH6.ForeColor = System.Drawing.Color.White
        Me.ResAH6.Location = New System.Drawing.Point(239, 37)
        Me.ResAH6.Name = "ResAH6"
        Me.ResAH6.Size = New System.Drawing.Size(105, 17)
        Me.ResAH6.TabIndex = 115
        Me.ResAH6.Text = "AH-6 Overwatch"
        Me.ResAH6.UseVisualStyleBackColor = false
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(236, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 15)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "KillStreak´s"
        '
        'ResAttackHelicopter
        '
        Me.ResAttackHelicopter.AutoSize = true
        Me.ResAttackHelicopter.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAttackHelicopter.ForeColor = System.Drawing.Color.White
        Me.ResAttackHelicopter.Location = New System.Drawing.Point(239, 21)
        Me.ResAttackHelicopter.Name = "ResAttackHelicopter"
        Me.ResAttackHelicopter.Size = New System.Drawing.Size(108, 17)
        Me.ResAttackHelicopter.TabIndex = 113
        Me.ResAttackHelicopter.Text = "Attack Helicopter"
        Me.ResAttackHelicopter.UseVisualStyleBackColor = false
        '
        'ResUSAS12
        '
        Me.ResUSAS12.AutoSize = true
        Me.ResUSAS12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResUSAS12.ForeColor = System.Drawing.Color.White
        Me.ResUSAS12.Location = New System.Drawing.Point(459, 214)
        Me.ResUSAS12.Name = "ResUSAS12"
        Me.ResUSAS12.Size = New System.Drawing.Size(67, 17)
        Me.ResUSAS12.TabIndex = 112
        Me.ResUSAS12.Text = "USAS12"
        Me.ResUSAS12.UseVisualStyleBackColor = false
        '
        'ResMODELL1887
        '
        Me.ResMODELL1887.AutoSize = true
        Me.ResMODELL1887.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMODELL1887.ForeColor = System.Drawing.Color.White
        Me.ResMODELL1887.Location = New System.Drawing.Point(459, 166)
        Me.ResMODELL1887.Name = "ResMODELL1887"
        Me.ResMODELL1887.Size = New System.Drawing.Size(94, 17)
        Me.ResMODELL1887.TabIndex = 111
        Me.ResMODELL1887.Text = "MODELL1887"
        Me.ResMODELL1887.UseVisualStyleBackColor = false
        '
        'ResKSG12
        '
        Me.ResKSG12.AutoSize = true
        Me.ResKSG12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResKSG12.ForeColor = System.Drawing.Color.White
        Me.ResKSG12.Location = New System.Drawing.Point(460, 150)
        Me.ResKSG12.Name = "ResKSG12"
        Me.ResKSG12.Size = New System.Drawing.Size(60, 17)
        Me.ResKSG12.TabIndex = 110
        Me.ResKSG12.Text = "KSG12"
        Me.ResKSG12.UseVisualStyleBackColor = false
        '
        'ResSTRIKER
        '
        Me.ResSTRIKER.AutoSize = true
        Me.ResSTRIKER.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSTRIKER.ForeColor = System.Drawing.Color.White
        Me.ResSTRIKER.Location = New System.Drawing.Point(459, 198)
        Me.ResSTRIKER.Name = "ResSTRIKER"
        Me.ResSTRIKER.Size = New System.Drawing.Size(73, 17)
        Me.ResSTRIKER.TabIndex = 109
        Me.ResSTRIKER.Text = "STRIKER"
        Me.ResSTRIKER.UseVisualStyleBackColor = false
        '
        'ResAA12
        '
        Me.ResAA12.AutoSize = true
        Me.ResAA12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAA12.ForeColor = System.Drawing.Color.White
        Me.ResAA12.Location = New System.Drawing.Point(460, 134)
        Me.ResAA12.Name = "ResAA12"
        Me.ResAA12.Size = New System.Drawing.Size(55, 17)
        Me.ResAA12.TabIndex = 108
        Me.ResAA12.Text = "AA-12"
        Me.ResAA12.UseVisualStyleBackColor = false
        '
        'ResSPAS12
        '
        Me.ResSPAS12.AutoSize = true
        Me.ResSPAS12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSPAS12.ForeColor = System.Drawing.Color.White
        Me.ResSPAS12.Location = New System.Drawing.Point(459, 182)
        Me.ResSPAS12.Name = "ResSPAS12"
        Me.ResSPAS12.Size = New System.Drawing.Size(69, 17)
        Me.ResSPAS12.TabIndex = 107
        Me.ResSPAS12.Text = "SPAS-12"
        Me.ResSPAS12.UseVisualStyleBackColor = false
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(457, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 15)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "Shoutgun´s"
        '
        'ResRSASS
        '
        Me.ResRSASS.AutoSize = true
        Me.ResRSASS.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResRSASS.ForeColor = System.Drawing.Color.White
        Me.ResRSASS.Location = New System.Drawing.Point(459, 100)
        Me.ResRSASS.Name = "ResRSASS"
        Me.ResRSASS.Size = New System.Drawing.Size(62, 17)
        Me.ResRSASS.TabIndex = 105
        Me.ResRSASS.Text = "RSASS"
        Me.ResRSASS.UseVisualStyleBackColor = false
        '
        'ResDRAGUNOW
        '
        Me.ResDRAGUNOW.AutoSize = true
        Me.ResDRAGUNOW.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResDRAGUNOW.ForeColor = System.Drawing.Color.White
        Me.ResDRAGUNOW.Location = New System.Drawing.Point(459, 52)
        Me.ResDRAGUNOW.Name = "ResDRAGUNOW"
        Me.ResDRAGUNOW.Size = New System.Drawing.Size(92, 17)
        Me.ResDRAGUNOW.TabIndex = 104
        Me.ResDRAGUNOW.Text = "DRAGUNOW"
        Me.ResDRAGUNOW.UseVisualStyleBackColor = false
        '
        'ResBARETTKAL
        '
        Me.ResBARETTKAL.AutoSize = true
        Me.ResBARETTKAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResBARETTKAL.ForeColor = System.Drawing.Color.White
        Me.ResBARETTKAL.Location = New System.Drawing.Point(460, 36)
        Me.ResBARETTKAL.Name = "ResBARETTKAL"
        Me.ResBARETTKAL.Size = New System.Drawing.Size(104, 17)
        Me.ResBARETTKAL.TabIndex = 103
        Me.ResBARETTKAL.Text = "BARETTKAL.50"
        Me.ResBARETTKAL.UseVisualStyleBackColor = false
        '
        'ResMSR
        '
        Me.ResMSR.AutoSize = true
        Me.ResMSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMSR.ForeColor = System.Drawing.Color.White
        Me.ResMSR.Location = New System.Drawing.Point(459, 84)
        Me.ResMSR.Name = "ResMSR"
        Me.ResMSR.Size = New System.Drawing.Size(50, 17)
        Me.ResMSR.TabIndex = 102
        Me.ResMSR.Text = "MSR"
        Me.ResMSR.UseVisualStyleBackColor = false
        '
        'ResAS50
        '
        Me.ResAS50.AutoSize = true
        Me.ResAS50.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAS50.ForeColor = System.Drawing.Color.White
        Me.ResAS50.Location = New System.Drawing.Point(460, 20)
        Me.ResAS50.Name = "ResAS50"
        Me.ResAS50.Size = New System.Drawing.Size(52, 17)
        Me.ResAS50.TabIndex = 101
        Me.ResAS50.Text = "AS50"
        Me.ResAS50.UseVisualStyleBackColor = false
        '
        'ResL118A
        '
        Me.ResL118A.AutoSize = true
        Me.ResL118A.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResL118A.ForeColor = System.Drawing.Color.White
        Me.ResL118A.Location = New System.Drawing.Point(459, 68)
        Me.ResL118A.Name = "ResL118A"
        Me.ResL118A.Size = New System.Drawing.Size(57, 17)
        Me.ResL118A.TabIndex = 100
        Me.ResL118A.Text = "L118A"
        Me.ResL118A.UseVisualStyleBackColor = false
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(457, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 15)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Sniper´s"
        '
        'ResM60E4
        '
        Me.ResM60E4.AutoSize = true
        Me.ResM60E4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResM60E4.ForeColor = System.Drawing.Color.White
        Me.ResM60E4.Location = New System.Drawing.Point(355, 363)
        Me.ResM60E4.Name = "ResM60E4"
        Me.ResM60E4.Size = New System.Drawing.Size(60, 17)
        Me.ResM60E4.TabIndex = 98
        Me.ResM60E4.Text = "M60E4"
        Me.ResM60E4.UseVisualStyleBackColor = false
        '
        'ResL86LSW
        '
        Me.ResL86LSW.AutoSize = true
        Me.ResL86LSW.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResL86LSW.ForeColor = System.Drawing.Color.White
        Me.ResL86LSW.Location = New System.Drawing.Point(355, 315)
        Me.ResL86LSW.Name = "ResL86LSW"
        Me.ResL86LSW.Size = New System.Drawing.Size(68, 17)
        Me.ResL86LSW.TabIndex = 96
        Me.ResL86LSW.Text = "L86LSW"
        Me.ResL86LSW.UseVisualStyleBackColor = false
        '
        'ResPKPPECHNEG
        '
        Me.ResPKPPECHNEG.AutoSize = true
        Me.ResPKPPECHNEG.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPKPPECHNEG.ForeColor = System.Drawing.Color.White
        Me.ResPKPPECHNEG.Location = New System.Drawing.Point(355, 379)
        Me.ResPKPPECHNEG.Name = "ResPKPPECHNEG"
        Me.ResPKPPECHNEG.Size = New System.Drawing.Size(99, 17)
        Me.ResPKPPECHNEG.TabIndex = 95
        Me.ResPKPPECHNEG.Text = "PKPPECHNEG"
        Me.ResPKPPECHNEG.UseVisualStyleBackColor = false
        '
        'ResMG36
        '
        Me.ResMG36.AutoSize = true
        Me.ResMG36.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMG36.ForeColor = System.Drawing.Color.White
        Me.ResMG36.Location = New System.Drawing.Point(355, 331)
        Me.ResMG36.Name = "ResMG36"
        Me.ResMG36.Size = New System.Drawing.Size(55, 17)
        Me.ResMG36.TabIndex = 94
        Me.ResMG36.Text = "MG36"
        Me.ResMG36.UseVisualStyleBackColor = false
        '
        'ResMK46
        '
        Me.ResMK46.AutoSize = true
        Me.ResMK46.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMK46.ForeColor = System.Drawing.Color.White
        Me.ResMK46.Location = New System.Drawing.Point(355, 347)
        Me.ResMK46.Name = "ResMK46"
        Me.ResMK46.Size = New System.Drawing.Size(54, 17)
        Me.ResMK46.TabIndex = 93
        Me.ResMK46.Text = "MK46"
        Me.ResMK46.UseVisualStyleBackColor = false
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(351, 297)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 15)
        Me.Label14.TabIndex = 92
        Me.Label14.Text = "Lightmachine´s"
        '
        'ResP90
        '
        Me.ResP90.AutoSize = true
        Me.ResP90.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResP90.ForeColor = System.Drawing.Color.White
        Me.ResP90.Location = New System.Drawing.Point(355, 249)
        Me.ResP90.Name = "ResP90"
        Me.ResP90.Size = New System.Drawing.Size(45, 17)
        Me.ResP90.TabIndex = 91
        Me.ResP90.Text = "P90"
        Me.ResP90.UseVisualStyleBackColor = false
        '
        'ResUMP45
        '
        Me.ResUMP45.AutoSize = true
        Me.ResUMP45.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResUMP45.ForeColor = System.Drawing.Color.White
        Me.ResUMP45.Location = New System.Drawing.Point(355, 281)
        Me.ResUMP45.Name = "ResUMP45"
        Me.ResUMP45.Size = New System.Drawing.Size(62, 17)
        Me.ResUMP45.TabIndex = 90
        Me.ResUMP45.Text = "UMP45"
        Me.ResUMP45.UseVisualStyleBackColor = false
        '
        'ResMP5
        '
        Me.ResMP5.AutoSize = true
        Me.ResMP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMP5.ForeColor = System.Drawing.Color.White
        Me.ResMP5.Location = New System.Drawing.Point(355, 201)
        Me.ResMP5.Name = "ResMP5"
        Me.ResMP5.Size = New System.Drawing.Size(48, 17)
        Me.ResMP5.TabIndex = 89
        Me.ResMP5.Text = "MP5"
        Me.ResMP5.UseVisualStyleBackColor = false
        '
        'ResPM9
        '
        Me.ResPM9.AutoSize = true
        Me.ResPM9.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPM9.ForeColor = System.Drawing.Color.White
        Me.ResPM9.Location = New System.Drawing.Point(355, 265)
        Me.ResPM9.Name = "ResPM9"
        Me.ResPM9.Size = New System.Drawing.Size(51, 17)
        Me.ResPM9.TabIndex = 88
        Me.ResPM9.Text = "PM-9"
        Me.ResPM9.UseVisualStyleBackColor = false
        '
        'ResMP7
        '
        Me.ResMP7.AutoSize = true
        Me.ResMP7.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMP7.ForeColor = System.Drawing.Color.White
        Me.ResMP7.Location = New System.Drawing.Point(355, 217)
        Me.ResMP7.Name = "ResMP7"
        Me.ResMP7.Size = New System.Drawing.Size(48, 17)
        Me.ResMP7.TabIndex = 87
        Me.ResMP7.Text = "MP7"
        Me.ResMP7.UseVisualStyleBackColor = false
        '
        'ResPP90M1
        '
        Me.ResPP90M1.AutoSize = true
        Me.ResPP90M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResPP90M1.ForeColor = System.Drawing.Color.White
        Me.ResPP90M1.Location = New System.Drawing.Point(355, 233)
        Me.ResPP90M1.Name = "ResPP90M1"
        Me.ResPP90M1.Size = New System.Drawing.Size(67, 17)
        Me.ResPP90M1.TabIndex = 86
        Me.ResPP90M1.Text = "PP90M1"
        Me.ResPP90M1.UseVisualStyleBackColor = false
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(351, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 15)
        Me.Label13.TabIndex = 85
        Me.Label13.Text = "Submachine´s"
        '
        'ResTYP95
        '
        Me.ResTYP95.AutoSize = true
        Me.ResTYP95.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResTYP95.ForeColor = System.Drawing.Color.White
        Me.ResTYP95.Location = New System.Drawing.Point(354, 165)
        Me.ResTYP95.Name = "ResTYP95"
        Me.ResTYP95.Size = New System.Drawing.Size(59, 17)
        Me.ResTYP95.TabIndex = 84
        Me.ResTYP95.Text = "TYP95"
        Me.ResTYP95.UseVisualStyleBackColor = false
        '
        'ResM4A1
        '
        Me.ResM4A1.AutoSize = true
        Me.ResM4A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResM4A1.ForeColor = System.Drawing.Color.White
        Me.ResM4A1.Location = New System.Drawing.Point(354, 117)
        Me.ResM4A1.Name = "ResM4A1"
        Me.ResM4A1.Size = New System.Drawing.Size(54, 17)
        Me.ResM4A1.TabIndex = 83
        Me.ResM4A1.Text = "M4A1"
        Me.ResM4A1.UseVisualStyleBackColor = false
        '
        'ResSCAR
        '
        Me.ResSCAR.AutoSize = true
        Me.ResSCAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSCAR.ForeColor = System.Drawing.Color.White
        Me.ResSCAR.Location = New System.Drawing.Point(354, 149)
        Me.ResSCAR.Name = "ResSCAR"
        Me.ResSCAR.Size = New System.Drawing.Size(64, 17)
        Me.ResSCAR.TabIndex = 82
        Me.ResSCAR.Text = "SCAR-L"
        Me.ResSCAR.UseVisualStyleBackColor = false
        '
        'ResM16A4
        '
        Me.ResM16A4.AutoSize = true
        Me.ResM16A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResM16A4.ForeColor = System.Drawing.Color.White
        Me.ResM16A4.Location = New System.Drawing.Point(354, 133)
        Me.ResM16A4.Name = "ResM16A4"
        Me.ResM16A4.Size = New System.Drawing.Size(60, 17)
        Me.ResM16A4.TabIndex = 81
        Me.ResM16A4.Text = "M16A4"
        Me.ResM16A4.UseVisualStyleBackColor = false
        '
        'ResMK14
        '
        Me.ResMK14.AutoSize = true
        Me.ResMK14.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMK14.ForeColor = System.Drawing.Color.White
        Me.ResMK14.Location = New System.Drawing.Point(354, 101)
        Me.ResMK14.Name = "ResMK14"
        Me.ResMK14.Size = New System.Drawing.Size(54, 17)
        Me.ResMK14.TabIndex = 80
        Me.ResMK14.Text = "MK14"
        Me.ResMK14.UseVisualStyleBackColor = false
        '
        'ResCM901
        '
        Me.ResCM901.AutoSize = true
        Me.ResCM901.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResCM901.ForeColor = System.Drawing.Color.White
        Me.ResCM901.Location = New System.Drawing.Point(354, 53)
        Me.ResCM901.Name = "ResCM901"
        Me.ResCM901.Size = New System.Drawing.Size(60, 17)
        Me.ResCM901.TabIndex = 79
        Me.ResCM901.Text = "CM901"
        Me.ResCM901.UseVisualStyleBackColor = false
        '
        'ResACR
        '
        Me.ResACR.AutoSize = true
        Me.ResACR.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResACR.ForeColor = System.Drawing.Color.White
        Me.ResACR.Location = New System.Drawing.Point(355, 37)
        Me.ResACR.Name = "ResACR"
        Me.ResACR.Size = New System.Drawing.Size(63, 17)
        Me.ResACR.TabIndex = 78
        Me.ResACR.Text = "ACR6.8"
        Me.ResACR.UseVisualStyleBackColor = false
        '
        'ResG36C
        '
        Me.ResG36C.AutoSize = true
        Me.ResG36C.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResG36C.ForeColor = System.Drawing.Color.White
        Me.ResG36C.Location = New System.Drawing.Point(354, 85)
        Me.ResG36C.Name = "ResG36C"
        Me.ResG36C.Size = New System.Drawing.Size(53, 17)
        Me.ResG36C.TabIndex = 77
        Me.ResG36C.Text = "G36C"
        Me.ResG36C.UseVisualStyleBackColor = false
        '
        'ResAK
        '
        Me.ResAK.AutoSize = true
        Me.ResAK.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAK.ForeColor = System.Drawing.Color.White
        Me.ResAK.Location = New System.Drawing.Point(355, 21)
        Me.ResAK.Name = "ResAK"
        Me.ResAK.Size = New System.Drawing.Size(55, 17)
        Me.ResAK.TabIndex = 76
        Me.ResAK.Text = "AK-47"
        Me.ResAK.UseVisualStyleBackColor = false
        '
        'ResFAD
        '
        Me.ResFAD.AutoSize = true
        Me.ResFAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResFAD.ForeColor = System.Drawing.Color.White
        Me.ResFAD.Location = New System.Drawing.Point(354, 69)
        Me.ResFAD.Name = "ResFAD"
        Me.ResFAD.Size = New System.Drawing.Size(47, 17)
        Me.ResFAD.TabIndex = 75
        Me.ResFAD.Text = "FAD"
        Me.ResFAD.UseVisualStyleBackColor = false
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(353, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 15)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "Assault´s"
        '
        'ResSteadyAim
        '
        Me.ResSteadyAim.AutoSize = true
        Me.ResSteadyAim.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSteadyAim.ForeColor = System.Drawing.Color.White
        Me.ResSteadyAim.Location = New System.Drawing.Point(120, 245)
        Me.ResSteadyAim.Name = "ResSteadyAim"
        Me.ResSteadyAim.Size = New System.Drawing.Size(79, 17)
        Me.ResSteadyAim.TabIndex = 73
        Me.ResSteadyAim.Text = "Steady Aim"
        Me.ResSteadyAim.UseVisualStyleBackColor = false
        '
        'ResDeadSilence
        '
        Me.ResDeadSilence.AutoSize = true
        Me.ResDeadSilence.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResDeadSilence.ForeColor = System.Drawing.Color.White
        Me.ResDeadSilence.Location = New System.Drawing.Point(120, 69)
        Me.ResDeadSilence.Name = "ResDeadSilence"
        Me.ResDeadSilence.Size = New System.Drawing.Size(90, 17)
        Me.ResDeadSilence.TabIndex = 72
        Me.ResDeadSilence.Text = "Dead Silence"
        Me.ResDeadSilence.UseVisualStyleBackColor = false
        '
        'ResMarksman
        '
        Me.ResMarksman.AutoSize = true
        Me.ResMarksman.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResMarksman.ForeColor = System.Drawing.Color.White
        Me.ResMarksman.Location = New System.Drawing.Point(120, 117)
        Me.ResMarksman.Name = "ResMarksman"
        Me.ResMarksman.Size = New System.Drawing.Size(75, 17)
        Me.ResMarksman.TabIndex = 71
        Me.ResMarksman.Text = "Marksman"
        Me.ResMarksman.UseVisualStyleBackColor = false
        '
        'ResHardline
        '
        Me.ResHardline.AutoSize = true
        Me.ResHardline.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResHardline.ForeColor = System.Drawing.Color.White
        Me.ResHardline.Location = New System.Drawing.Point(120, 101)
        Me.ResHardline.Name = "ResHardline"
        Me.ResHardline.Size = New System.Drawing.Size(65, 17)
        Me.ResHardline.TabIndex = 70
        Me.ResHardline.Text = "Hardline"
        Me.ResHardline.UseVisualStyleBackColor = false
        '
        'ResOverkill
        '
        Me.ResOverkill.AutoSize = true
        Me.ResOverkill.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResOverkill.ForeColor = System.Drawing.Color.White
        Me.ResOverkill.Location = New System.Drawing.Point(120, 133)
        Me.ResOverkill.Name = "ResOverkill"
        Me.ResOverkill.Size = New System.Drawing.Size(61, 17)
        Me.ResOverkill.TabIndex = 69
        Me.ResOverkill.Text = "Overkill"
        Me.ResOverkill.UseVisualStyleBackColor = false
        '
        'ResStalker
        '
        Me.ResStalker.AutoSize = true
        Me.ResStalker.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResStalker.ForeColor = System.Drawing.Color.White
        Me.ResStalker.Location = New System.Drawing.Point(120, 213)
        Me.ResStalker.Name = "ResStalker"
        Me.ResStalker.Size = New System.Drawing.Size(59, 17)
        Me.ResStalker.TabIndex = 68
        Me.ResStalker.Text = "Stalker"
        Me.ResStalker.UseVisualStyleBackColor = false
        '
        'ResQuickdraw
        '
        Me.ResQuickdraw.AutoSize = true
        Me.ResQuickdraw.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResQuickdraw.ForeColor = System.Drawing.Color.White
        Me.ResQuickdraw.Location = New System.Drawing.Point(120, 149)
        Me.ResQuickdraw.Name = "ResQuickdraw"
        Me.ResQuickdraw.Size = New System.Drawing.Size(77, 17)
        Me.ResQuickdraw.TabIndex = 67
        Me.ResQuickdraw.Text = "Quickdraw"
        Me.ResQuickdraw.UseVisualStyleBackColor = false
        '
        'ResBlastShield
        '
        Me.ResBlastShield.AutoSize = true
        Me.ResBlastShield.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResBlastShield.ForeColor = System.Drawing.Color.White
        Me.ResBlastShield.Location = New System.Drawing.Point(120, 53)
        Me.ResBlastShield.Name = "ResBlastShield"
        Me.ResBlastShield.Size = New System.Drawing.Size(81, 17)
        Me.ResBlastShield.TabIndex = 66
        Me.ResBlastShield.Text = "Blast Shield"
        Me.ResBlastShield.UseVisualStyleBackColor = false
        '
        'ResExtremeConditioning
        '
        Me.ResExtremeConditioning.AutoSize = true
        Me.ResExtremeConditioning.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResExtremeConditioning.ForeColor = System.Drawing.Color.White
        Me.ResExtremeConditioning.Location = New System.Drawing.Point(120, 85)
        Me.ResExtremeConditioning.Name = "ResExtremeConditioning"
        Me.ResExtremeConditioning.Size = New System.Drawing.Size(125, 17)
        Me.ResExtremeConditioning.TabIndex = 65
        Me.ResExtremeConditioning.Text = "Extreme Conditioning"
        Me.ResExtremeConditioning.UseVisualStyleBackColor = false
        '
        'ResScavenger
        '
        Me.ResScavenger.AutoSize = true
        Me.ResScavenger.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResScavenger.ForeColor = System.Drawing.Color.White
        Me.ResScavenger.Location = New System.Drawing.Point(120, 181)
        Me.ResScavenger.Name = "ResScavenger"
        Me.ResScavenger.Size = New System.Drawing.Size(78, 17)
        Me.ResScavenger.TabIndex = 64
        Me.ResScavenger.Text = "Scavenger"
        Me.ResScavenger.UseVisualStyleBackColor = false
        '
        'ResBlindEye
        '
        Me.ResBlindEye.AutoSize = true
        Me.ResBlindEye.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResBlindEye.ForeColor = System.Drawing.Color.White
        Me.ResBlindEye.Location = New System.Drawing.Point(120, 37)
        Me.ResBlindEye.Name = "ResBlindEye"
        Me.ResBlindEye.Size = New System.Drawing.Size(70, 17)
        Me.ResBlindEye.TabIndex = 63
        Me.ResBlindEye.Text = "Blind Eye"
        Me.ResBlindEye.UseVisualStyleBackColor = false
        '
        'ResSitrep
        '
        Me.ResSitrep.AutoSize = true
        Me.ResSitrep.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSitrep.ForeColor = System.Drawing.Color.White
        Me.ResSitrep.Location = New System.Drawing.Point(120, 229)
        Me.ResSitrep.Name = "ResSitrep"
        Me.ResSitrep.Size = New System.Drawing.Size(53, 17)
        Me.ResSitrep.TabIndex = 62
        Me.ResSitrep.Text = "Sitrep"
        Me.ResSitrep.UseVisualStyleBackColor = false
        '
        'ResAssassin
        '
        Me.ResAssassin.AutoSize = true
        Me.ResAssassin.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResAssassin.ForeColor = System.Drawing.Color.White
        Me.ResAssassin.Location = New System.Drawing.Point(120, 21)
        Me.ResAssassin.Name = "ResAssassin"
        Me.ResAssassin.Size = New System.Drawing.Size(67, 17)
        Me.ResAssassin.TabIndex = 61
        Me.ResAssassin.Text = "Assassin"
        Me.ResAssassin.UseVisualStyleBackColor = false
        '
        'ResSleightofHand
        '
        Me.ResSleightofHand.AutoSize = true
        Me.ResSleightofHand.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ResSleightofHand.ForeColor = System.Drawing.Color.White
        Me.ResSleightofHand.Location = New System.Drawing.Point(120, 197)
        Me.ResSleightofHand.Name = "ResSleightofHand"
        Me.ResSleightofHand.Size = New System.Drawing.Size(99, 17)
        Me.ResSleightofHand.TabIndex = 60
        Me.ResSleightofHand.Text = "Sleight of Hand"
        Me.ResSleightofHand.UseVisualStyleBackColor = false
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
    End Sub

End Class
