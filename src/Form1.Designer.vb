Partial Class Form1
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.List3rd.Name = "List3rd"
        Me.List3rd.Size = New System.Drawing.Size(145, 21)
        Me.List3rd.TabIndex = 67
        '
        'lbl3rd
        '
        Me.lbl3rd.AutoSize = True
        Me.lbl3rd.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lbl3rd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3rd.ForeColor = System.Drawing.Color.White
        Me.lbl3rd.Location = New System.Drawing.Point(323, 160)
        Me.lbl3rd.Name = "lbl3rd"
        Me.lbl3rd.Size = New System.Drawing.Size(85, 15)
        Me.lbl3rd.TabIndex = 66
        Me.lbl3rd.Text = "3rd Person :"
        '
        'ListHardcore
        '
        Me.ListHardcore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListHardcore.FormattingEnabled = True
        Me.ListHardcore.Items.AddRange(New Object() {"On", "Off"})
        Me.ListHardcore.Location = New System.Drawing.Point(456, 138)
        Me.ListHardcore.Name = "ListHardcore"
        Me.ListHardcore.Size = New System.Drawing.Size(145, 21)
        Me.ListHardcore.TabIndex = 65
        '
        'lblHardcore
        '
        Me.lblHardcore.AutoSize = True
        Me.lblHardcore.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblHardcore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHardcore.ForeColor = System.Drawing.Color.White
        Me.lblHardcore.Location = New System.Drawing.Point(323, 138)
        Me.lblHardcore.Name = "lblHardcore"
        Me.lblHardcore.Size = New System.Drawing.Size(74, 15)
        Me.lblHardcore.TabIndex = 64
        Me.lblHardcore.Text = "Hardcore :"
        '
        'ListCustomPerks
        '
        Me.ListCustomPerks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListCustomPerks.FormattingEnabled = True
        Me.ListCustomPerks.Items.AddRange(New Object() {"On", "Off"})
        Me.ListCustomPerks.Location = New System.Drawing.Point(456, 116)
        Me.ListCustomPerks.Name = "ListCustomPerks"
        Me.ListCustomPerks.Size = New System.Drawing.Size(145, 21)
        Me.ListCustomPerks.TabIndex = 63
        '
        'lblPerks
        '
        Me.lblPerks.AutoSize = True
        Me.lblPerks.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblPerks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerks.ForeColor = System.Drawing.Color.White
        Me.lblPerks.Location = New System.Drawing.Point(323, 116)
        Me.lblPerks.Name = "lblPerks"
        Me.lblPerks.Size = New System.Drawing.Size(51, 15)
        Me.lblPerks.TabIndex = 62
        Me.lblPerks.Text = "Perks :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(383, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(158, 20)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "GamePlayOption´s"
        '
        'ListHealthRegen
        '
        Me.ListHealthRegen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListHealthRegen.FormattingEnabled = True
        Me.ListHealthRegen.Items.AddRange(New Object() {"Off", "Fast", "Normal", "Slow"})
        Me.ListHealthRegen.Location = New System.Drawing.Point(456, 69)
        Me.ListHealthRegen.Name = "ListHealthRegen"
        Me.ListHealthRegen.Size = New System.Drawing.Size(145, 21)
        Me.ListHealthRegen.TabIndex = 60
        '
        'lblHealthRegen
        '
        Me.lblHealthRegen.AutoSize = True
        Me.lblHealthRegen.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblHealthRegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthRegen.ForeColor = System.Drawing.Color.White
        Me.lblHealthRegen.Location = New System.Drawing.Point(323, 69)
        Me.lblHealthRegen.Name = "lblHealthRegen"
        Me.lblHealthRegen.Size = New System.Drawing.Size(107, 15)
        Me.lblHealthRegen.TabIndex = 59
        Me.lblHealthRegen.Text = "Health Regen. :"
        '
        'ListMaxHealth
        '
        Me.ListMaxHealth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListMaxHealth.FormattingEnabled = True
        Me.ListMaxHealth.Items.AddRange(New Object() {"Tiny", "Half", "Normal", "Double"})
        Me.ListMaxHealth.Location = New System.Drawing.Point(456, 47)
        Me.ListMaxHealth.Name = "ListMaxHealth"
        Me.ListMaxHealth.Size = New System.Drawing.Size(145, 21)
        Me.ListMaxHealth.TabIndex = 58
        '
        'lblMaxHealth
        '
        Me.lblMaxHealth.AutoSize = True
        Me.lblMaxHealth.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblMaxHealth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxHealth.ForeColor = System.Drawing.Color.White
        Me.lblMaxHealth.Location = New System.Drawing.Point(323, 47)
        Me.lblMaxHealth.Name = "lblMaxHealth"
        Me.lblMaxHealth.Size = New System.Drawing.Size(92, 15)
        Me.lblMaxHealth.TabIndex = 57
        Me.lblMaxHealth.Text = "Max. Health :"
        '
        'ListLives
        '
        Me.ListLives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListLives.FormattingEnabled = True
        Me.ListLives.Items.AddRange(New Object() {"Unlimeted", "1 Life", "2 Life´s", "3 Life´s", "5 Life´s", "9 Life´s"})
        Me.ListLives.Location = New System.Drawing.Point(456, 25)
        Me.ListLives.Name = "ListLives"
        Me.ListLives.Size = New System.Drawing.Size(145, 21)
        Me.ListLives.TabIndex = 56
        '
        'lblLives
        '
        Me.lblLives.AutoSize = True
        Me.lblLives.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblLives.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLives.ForeColor = System.Drawing.Color.White
        Me.lblLives.Location = New System.Drawing.Point(323, 25)
        Me.lblLives.Name = "lblLives"
        Me.lblLives.Size = New System.Drawing.Size(48, 15)
        Me.lblLives.TabIndex = 55
        Me.lblLives.Text = "Lives :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(392, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(131, 20)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "GamerOption´s"
        '
        'ListFF
        '
        Me.ListFF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListFF.FormattingEnabled = True
        Me.ListFF.Items.AddRange(New Object() {"On", "Off"})
        Me.ListFF.Location = New System.Drawing.Point(170, 354)
        Me.ListFF.Name = "ListFF"
        Me.ListFF.Size = New System.Drawing.Size(145, 21)
        Me.ListFF.TabIndex = 53
        '
        'lblFF
        '
        Me.lblFF.AutoSize = True
        Me.lblFF.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFF.ForeColor = System.Drawing.Color.White
        Me.lblFF.Location = New System.Drawing.Point(11, 354)
        Me.lblFF.Name = "lblFF"
        Me.lblFF.Size = New System.Drawing.Size(95, 15)
        Me.lblFF.TabIndex = 52
        Me.lblFF.Text = "Friendly Fire :"
        '
        'ListForceSpawn
        '
        Me.ListForceSpawn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListForceSpawn.FormattingEnabled = True
        Me.ListForceSpawn.Items.AddRange(New Object() {"On", "Off"})
        Me.ListForceSpawn.Location = New System.Drawing.Point(170, 332)
        Me.ListForceSpawn.Name = "ListForceSpawn"
        Me.ListForceSpawn.Size = New System.Drawing.Size(145, 21)
        Me.ListForceSpawn.TabIndex = 51
        '
        'lblForceSpawn
        '
        Me.lblForceSpawn.AutoSize = True
        Me.lblForceSpawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblForceSpawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForceSpawn.ForeColor = System.Drawing.Color.White
        Me.lblForceSpawn.Location = New System.Drawing.Point(11, 332)
        Me.lblForceSpawn.Name = "lblForceSpawn"
        Me.lblForceSpawn.Size = New System.Drawing.Size(98, 15)
        Me.lblForceSpawn.TabIndex = 50
        Me.lblForceSpawn.Text = "Force Spawn :"
        '
        'ListWaveRespawn
        '
        Me.ListWaveRespawn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListWaveRespawn.FormattingEnabled = True
        Me.ListWaveRespawn.Items.AddRange(New Object() {"Off", "5 Sec.", "10 Sec.", "15 Sec.", "30 Sec."})
        Me.ListWaveRespawn.Location = New System.Drawing.Point(170, 310)
        Me.ListWaveRespawn.Name = "ListWaveRespawn"
        Me.ListWaveRespawn.Size = New System.Drawing.Size(145, 21)
        Me.ListWaveRespawn.TabIndex = 49
        '
        'lblWaveRespawn
        '
        Me.lblWaveRespawn.AutoSize = True
        Me.lblWaveRespawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblWaveRespawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveRespawn.ForeColor = System.Drawing.Color.White
        Me.lblWaveRespawn.Location = New System.Drawing.Point(11, 310)
        Me.lblWaveRespawn.Name = "lblWaveRespawn"
        Me.lblWaveRespawn.Size = New System.Drawing.Size(152, 15)
        Me.lblWaveRespawn.TabIndex = 48
        Me.lblWaveRespawn.Text = "Wave Respawn Delay :"
        '
        'ListRespawn
        '
        Me.ListRespawn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListRespawn.FormattingEnabled = True
        Me.ListRespawn.Items.AddRange(New Object() {"Off", "5 Sec.", "7,5 Sec.", "10 Sec.", "15 Sec.", "30 Sec."})
        Me.ListRespawn.Location = New System.Drawing.Point(170, 288)
        Me.ListRespawn.Name = "ListRespawn"
        Me.ListRespawn.Size = New System.Drawing.Size(145, 21)
        Me.ListRespawn.TabIndex = 47
        '
        'lblRespawn
        '
        Me.lblRespawn.AutoSize = True
        Me.lblRespawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblRespawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRespawn.ForeColor = System.Drawing.Color.White
        Me.lblRespawn.Location = New System.Drawing.Point(11, 288)
        Me.lblRespawn.Name = "lblRespawn"
        Me.lblRespawn.Size = New System.Drawing.Size(114, 15)
        Me.lblRespawn.TabIndex = 46
        Me.lblRespawn.Text = "Respawn Delay :"
        '
        'ListRadar
        '
        Me.ListRadar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListRadar.FormattingEnabled = True
        Me.ListRadar.Items.AddRange(New Object() {"On", "Off"})
        Me.ListRadar.Location = New System.Drawing.Point(170, 266)
        Me.ListRadar.Name = "ListRadar"
        Me.ListRadar.Size = New System.Drawing.Size(145, 21)
        Me.ListRadar.TabIndex = 45
        '
        'lblradar
        '
        Me.lblradar.AutoSize = True
        Me.lblradar.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblradar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblradar.ForeColor = System.Drawing.Color.White
        Me.lblradar.Location = New System.Drawing.Point(11, 266)
        Me.lblradar.Name = "lblradar"
        Me.lblradar.Size = New System.Drawing.Size(121, 15)
        Me.lblradar.TabIndex = 44
        Me.lblradar.Text = "Radar Always on :"
        '
        'ListKillCam
        '
        Me.ListKillCam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListKillCam.FormattingEnabled = True
        Me.ListKillCam.Items.AddRange(New Object() {"On", "Off"})
        Me.ListKillCam.Location = New System.Drawing.Point(170, 244)
        Me.ListKillCam.Name = "ListKillCam"
        Me.ListKillCam.Size = New System.Drawing.Size(145, 21)
        Me.ListKillCam.TabIndex = 43
        '
        'lblKillCam
        '
        Me.lblKillCam.AutoSize = True
        Me.lblKillCam.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblKillCam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKillCam.ForeColor = System.Drawing.Color.White
        Me.lblKillCam.Location = New System.Drawing.Point(11, 244)
        Me.lblKillCam.Name = "lblKillCam"
        Me.lblKillCam.Size = New System.Drawing.Size(65, 15)
        Me.lblKillCam.TabIndex = 42
        Me.lblKillCam.Text = "KillCam :"
        '
        'ListSpec
        '
        Me.ListSpec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListSpec.FormattingEnabled = True
        Me.ListSpec.Items.AddRange(New Object() {"Off", "Team Only", "Free"})
        Me.ListSpec.Location = New System.Drawing.Point(170, 222)
        Me.ListSpec.Name = "ListSpec"
        Me.ListSpec.Size = New System.Drawing.Size(145, 21)
        Me.ListSpec.TabIndex = 41
        '
        'lblSpec
        '
        Me.lblSpec.AutoSize = True
        Me.lblSpec.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblSpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpec.ForeColor = System.Drawing.Color.White
        Me.lblSpec.Location = New System.Drawing.Point(11, 222)
        Me.lblSpec.Name = "lblSpec"
        Me.lblSpec.Size = New System.Drawing.Size(76, 15)
        Me.lblSpec.TabIndex = 40
        Me.lblSpec.Text = "Spectator :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(61, 202)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 20)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "TeamOptin´s"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(61, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 20)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "GameOption´s"
        '
        'ListZufall
        '
        Me.ListZufall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListZufall.FormattingEnabled = True
        Me.ListZufall.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListZufall.Location = New System.Drawing.Point(170, 68)
        Me.ListZufall.Name = "ListZufall"
        Me.ListZufall.Size = New System.Drawing.Size(145, 21)
        Me.ListZufall.TabIndex = 37
        Me.ListZufall.Visible = False
        '
        'ListJuggerWorld
        '
        Me.ListJuggerWorld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListJuggerWorld.FormattingEnabled = True
        Me.ListJuggerWorld.Items.AddRange(New Object() {"Instand", "15 Sec.", "30 Sec.", "1 Min."})
        Me.ListJuggerWorld.Location = New System.Drawing.Point(170, 134)
        Me.ListJuggerWorld.Name = "ListJuggerWorld"
        Me.ListJuggerWorld.Size = New System.Drawing.Size(145, 21)
        Me.ListJuggerWorld.TabIndex = 36
        Me.ListJuggerWorld.Visible = False
        '
        'ListJuggerRadar
        '
        Me.ListJuggerRadar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListJuggerRadar.FormattingEnabled = True
        Me.ListJuggerRadar.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListJuggerRadar.Location = New System.Drawing.Point(170, 112)
        Me.ListJuggerRadar.Name = "ListJuggerRadar"
        Me.ListJuggerRadar.Size = New System.Drawing.Size(145, 21)
        Me.ListJuggerRadar.TabIndex = 35
        Me.ListJuggerRadar.Visible = False
        '
        'ListNewJug
        '
        Me.ListNewJug.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListNewJug.FormattingEnabled = True
        Me.ListNewJug.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListNewJug.Location = New System.Drawing.Point(170, 90)
        Me.ListNewJug.Name = "ListNewJug"
        Me.ListNewJug.Size = New System.Drawing.Size(145, 21)
        Me.ListNewJug.TabIndex = 34
        Me.ListNewJug.Visible = False
        '
        'ListJugSwitch
        '
        Me.ListJugSwitch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListJugSwitch.FormattingEnabled = True
        Me.ListJugSwitch.Items.AddRange(New Object() {"30 Sec.", "1 Min.", "1,5 Min.", "2 Min."})
        Me.ListJugSwitch.Location = New System.Drawing.Point(170, 90)
        Me.ListJugSwitch.Name = "ListJugSwitch"
        Me.ListJugSwitch.Size = New System.Drawing.Size(145, 21)
        Me.ListJugSwitch.TabIndex = 33
        Me.ListJugSwitch.Visible = False
        '
        'ListFlagRadar
        '
        Me.ListFlagRadar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListFlagRadar.FormattingEnabled = True
        Me.ListFlagRadar.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListFlagRadar.Location = New System.Drawing.Point(170, 90)
        Me.ListFlagRadar.Name = "ListFlagRadar"
        Me.ListFlagRadar.Size = New System.Drawing.Size(145, 21)
        Me.ListFlagRadar.TabIndex = 32
        Me.ListFlagRadar.Visible = False
        '
        'lblPlant
        '
        Me.lblPlant.AutoSize = True
        Me.lblPlant.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblPlant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlant.ForeColor = System.Drawing.Color.White
        Me.lblPlant.Location = New System.Drawing.Point(11, 178)
        Me.lblPlant.Name = "lblPlant"
        Me.lblPlant.Size = New System.Drawing.Size(84, 15)
        Me.lblPlant.TabIndex = 31
        Me.lblPlant.Text = "Plant Time :"
        Me.lblPlant.Visible = False
        '
        'ListPlant
        '
        Me.ListPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPlant.FormattingEnabled = True
        Me.ListPlant.Items.AddRange(New Object() {"1 Sec.", "2,5 Sec.", "5 Sec.", "7,5 Sec.", "10 Sec."})
        Me.ListPlant.Location = New System.Drawing.Point(170, 178)
        Me.ListPlant.Name = "ListPlant"
        Me.ListPlant.Size = New System.Drawing.Size(145, 21)
        Me.ListPlant.TabIndex = 30
        Me.ListPlant.Visible = False
        '
        'ListHaupVer
        '
        Me.ListHaupVer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListHaupVer.FormattingEnabled = True
        Me.ListHaupVer.Items.AddRange(New Object() {"Instand", "15 Sec.", "30 Sec.", "1 Min."})
        Me.ListHaupVer.Location = New System.Drawing.Point(170, 112)
        Me.ListHaupVer.Name = "ListHaupVer"
        Me.ListHaupVer.Size = New System.Drawing.Size(145, 21)
        Me.ListHaupVer.TabIndex = 29
        Me.ListHaupVer.Visible = False
        '
        'ListHauptLive
        '
        Me.ListHauptLive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListHauptLive.FormattingEnabled = True
        Me.ListHauptLive.Items.AddRange(New Object() {"Unlimetet", "30 Sec.", "45 Sec.", "1 Min.", "1,5 Min.", "2 Min."})
        Me.ListHauptLive.Location = New System.Drawing.Point(170, 90)
        Me.ListHauptLive.Name = "ListHauptLive"
        Me.ListHauptLive.Size = New System.Drawing.Size(145, 21)
        Me.ListHauptLive.TabIndex = 28
        Me.ListHauptLive.Visible = False
        '
        'lblMultiBomb
        '
        Me.lblMultiBomb.AutoSize = True
        Me.lblMultiBomb.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblMultiBomb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiBomb.ForeColor = System.Drawing.Color.White
        Me.lblMultiBomb.Location = New System.Drawing.Point(11, 157)
        Me.lblMultiBomb.Name = "lblMultiBomb"
        Me.lblMultiBomb.Size = New System.Drawing.Size(84, 15)
        Me.lblMultiBomb.TabIndex = 27
        Me.lblMultiBomb.Text = "MultiBomb :"
        Me.lblMultiBomb.Visible = False
        '
        'ListMultiBomb
        '
        Me.ListMultiBomb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListMultiBomb.FormattingEnabled = True
        Me.ListMultiBomb.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListMultiBomb.Location = New System.Drawing.Point(170, 156)
        Me.ListMultiBomb.Name = "ListMultiBomb"
        Me.ListMultiBomb.Size = New System.Drawing.Size(145, 21)
        Me.ListMultiBomb.TabIndex = 26
        Me.ListMultiBomb.Visible = False
        '
        'lblRound
        '
        Me.lblRound.AutoSize = True
        Me.lblRound.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.White
        Me.lblRound.Location = New System.Drawing.Point(11, 135)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(103, 15)
        Me.lblRound.TabIndex = 25
        Me.lblRound.Text = "Round Switch :"
        Me.lblRound.Visible = False
        '
        'ListRoundS
        '
        Me.ListRoundS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListRoundS.FormattingEnabled = True
        Me.ListRoundS.Items.AddRange(New Object() {"Never", "Every", "2 Round", "3 Round", "4 Round"})
        Me.ListRoundS.Location = New System.Drawing.Point(170, 134)
        Me.ListRoundS.Name = "ListRoundS"
        Me.ListRoundS.Size = New System.Drawing.Size(145, 21)
        Me.ListRoundS.TabIndex = 24
        Me.ListRoundS.Visible = False
        '
        'lblDefuse
        '
        Me.lblDefuse.AutoSize = True
        Me.lblDefuse.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblDefuse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefuse.ForeColor = System.Drawing.Color.White
        Me.lblDefuse.Location = New System.Drawing.Point(11, 113)
        Me.lblDefuse.Name = "lblDefuse"
        Me.lblDefuse.Size = New System.Drawing.Size(96, 15)
        Me.lblDefuse.TabIndex = 23
        Me.lblDefuse.Text = "Defuse Time :"
        Me.lblDefuse.Visible = False
        '
        'ListDefuse
        '
        Me.ListDefuse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDefuse.FormattingEnabled = True
        Me.ListDefuse.Items.AddRange(New Object() {"1 Sec.", "2,5 Sec.", "5 Sec.", "7,5 Sec."})
        Me.ListDefuse.Location = New System.Drawing.Point(170, 112)
        Me.ListDefuse.Name = "ListDefuse"
        Me.ListDefuse.Size = New System.Drawing.Size(145, 21)
        Me.ListDefuse.TabIndex = 22
        Me.ListDefuse.Visible = False
        '
        'lblBombTimer
        '
        Me.lblBombTimer.AutoSize = True
        Me.lblBombTimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblBombTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBombTimer.ForeColor = System.Drawing.Color.White
        Me.lblBombTimer.Location = New System.Drawing.Point(11, 91)
        Me.lblBombTimer.Name = "lblBombTimer"
        Me.lblBombTimer.Size = New System.Drawing.Size(93, 15)
        Me.lblBombTimer.TabIndex = 21
        Me.lblBombTimer.Text = "Bomb Timer :"
        Me.lblBombTimer.Visible = False
        '
        'ListBombTimer
        '
        Me.ListBombTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListBombTimer.FormattingEnabled = True
        Me.ListBombTimer.Items.AddRange(New Object() {"5 Sec.", "15 Sec.", "30 Sec.", "45 Sec.", "1 Min."})
        Me.ListBombTimer.Location = New System.Drawing.Point(170, 90)
        Me.ListBombTimer.Name = "ListBombTimer"
        Me.ListBombTimer.Size = New System.Drawing.Size(145, 21)
        Me.ListBombTimer.TabIndex = 20
        Me.ListBombTimer.Visible = False
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.White
        Me.lblScore.Location = New System.Drawing.Point(11, 69)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(88, 15)
        Me.lblScore.TabIndex = 19
        Me.lblScore.Text = "Score Limit :"
        '
        'ListGameType
        '
        Me.ListGameType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListGameType.FormattingEnabled = True
        Me.ListGameType.Items.AddRange(New Object() {"Free For All", "Team DeathMatch", "Search and Destroy", "Sabotage", "Domination", "Headquarter", "Capture the Flag", "Demolition", "Kill Confirmed", "Team Defender", "Team JuggerNaut", "JuggerNaut", "GunGame"})
        Me.ListGameType.Location = New System.Drawing.Point(170, 24)
        Me.ListGameType.Name = "ListGameType"
        Me.ListGameType.Size = New System.Drawing.Size(145, 21)
        Me.ListGameType.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(11, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Time Limit :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(11, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "GameType :"
        '
        'ListTime
        '
        Me.ListTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListTime.FormattingEnabled = True
        Me.ListTime.Items.AddRange(New Object() {"Unlimeted", "5 Min.", "10 Min.", "20 Min.", "30 Min."})
        Me.ListTime.Location = New System.Drawing.Point(170, 46)
        Me.ListTime.Name = "ListTime"
        Me.ListTime.Size = New System.Drawing.Size(145, 21)
        Me.ListTime.TabIndex = 16
        '
        'GameSettings
        '
        Me.GameSettings.Controls.Add(Me.TabPage1)
        Me.GameSettings.Controls.Add(Me.TabPage2)
        Me.GameSettings.Controls.Add(Me.TabPage5)
        Me.GameSettings.Controls.Add(Me.TabPage3)
        Me.GameSettings.Controls.Add(Me.TabPage4)
        Me.GameSettings.Controls.Add(Me.TabPage6)
        Me.GameSettings.Location = New System.Drawing.Point(-5, 26)
        Me.GameSettings.Name = "GameSettings"
        Me.GameSettings.SelectedIndex = 0
        Me.GameSettings.Size = New System.Drawing.Size(618, 446)
        Me.GameSettings.TabIndex = 35
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.MButton16)
        Me.TabPage5.Controls.Add(Me.MButton17)
        Me.TabPage5.Controls.Add(Me.MButton18)
        Me.TabPage5.Controls.Add(Me.MButton19)
        Me.TabPage5.Controls.Add(Me.MButton20)
        Me.TabPage5.Controls.Add(Me.Panel2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(610, 420)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Allies Classes"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lblCCA1)
        Me.Panel2.Controls.Add(Me.Launchers1)
        Me.Panel2.Controls.Add(Me.txtTC2Name)
        Me.Panel2.Controls.Add(Me.CheckBox3)
        Me.Panel2.Controls.Add(Me.PriPerk11)
        Me.Panel2.Controls.Add(Me.ListSecin1)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.HandGun1)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.PriPerk21)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.PriFertig1)
        Me.Panel2.Controls.Add(Me.ListPerk31)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.ComboBox28)
        Me.Panel2.Controls.Add(Me.MachinePistols1)
        Me.Panel2.Controls.Add(Me.ListLet1)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.btnSetTC1)
        Me.Panel2.Controls.Add(Me.Assault2)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.ListDeath1)
        Me.Panel2.Controls.Add(Me.lightMa2)
        Me.Panel2.Controls.Add(Me.SuBMA2)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.ListPerk11)
        Me.Panel2.Controls.Add(Me.SecPerk1)
        Me.Panel2.Controls.Add(Me.ListPerk21)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.Sniper2)
        Me.Panel2.Controls.Add(Me.Shoutgun2)
        Me.Panel2.Controls.Add(Me.ListTac1)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.MButton22)
        Me.Panel2.Location = New System.Drawing.Point(2, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(605, 338)
        Me.Panel2.TabIndex = 116
        '
        'lblCCA1
        '
        Me.lblCCA1.AutoSize = True
        Me.lblCCA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblCCA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCA1.ForeColor = System.Drawing.Color.White
        Me.lblCCA1.Location = New System.Drawing.Point(221, 256)
        Me.lblCCA1.Name = "lblCCA1"
        Me.lblCCA1.Size = New System.Drawing.Size(204, 31)
        Me.lblCCA1.TabIndex = 116
        Me.lblCCA1.Text = "CustomClass1"
        '
        'Launchers1
        '
        Me.Launchers1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Launchers1.FormattingEnabled = True
        Me.Launchers1.Items.AddRange(New Object() {"SMAW", "Javelin", "Stinger", "XM25", "M320 GLM", "RPG-7"})
        Me.Launchers1.Location = New System.Drawing.Point(237, 142)
        Me.Launchers1.Name = "Launchers1"
        Me.Launchers1.Size = New System.Drawing.Size(104, 21)
        Me.Launchers1.TabIndex = 111
        '
        'txtTC2Name
        '
        Me.txtTC2Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtTC2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTC2Name.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.txtTC2Name.ForeColor = System.Drawing.Color.White
        Me.txtTC2Name.Location = New System.Drawing.Point(108, 14)
        Me.txtTC2Name.Name = "txtTC2Name"
        Me.txtTC2Name.Size = New System.Drawing.Size(339, 20)
        Me.txtTC2Name.TabIndex = 113
        Me.txtTC2Name.Text = "CustomClass1"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.CheckBox3.ForeColor = System.Drawing.Color.White
        Me.CheckBox3.Location = New System.Drawing.Point(45, 48)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox3.TabIndex = 115
        Me.CheckBox3.Text = "Class In Use?!"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'PriPerk11
        '
        Me.PriPerk11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk11.FormattingEnabled = True
        Me.PriPerk11.Location = New System.Drawing.Point(368, 84)
        Me.PriPerk11.Name = "PriPerk11"
        Me.PriPerk11.Size = New System.Drawing.Size(95, 21)
        Me.PriPerk11.TabIndex = 92
        '
        'ListSecin1
        '
        Me.ListSecin1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListSecin1.FormattingEnabled = True
        Me.ListSecin1.Items.AddRange(New Object() {"Machine Pistols", "Hand Guns", "Launchers"})
        Me.ListSecin1.Location = New System.Drawing.Point(119, 142)
        Me.ListSecin1.Name = "ListSecin1"
        Me.ListSecin1.Size = New System.Drawing.Size(112, 21)
        Me.ListSecin1.TabIndex = 108
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(235, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 31)
        Me.Label39.TabIndex = 93
        Me.Label39.Text = "Primary"
        '
        'HandGun1
        '
        Me.HandGun1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HandGun1.FormattingEnabled = True
        Me.HandGun1.Items.AddRange(New Object() {"USP .45 Taktik", "P99", "MP412", ".44 Magnum", "Five-Seven", "Desert Eagle"})
        Me.HandGun1.Location = New System.Drawing.Point(237, 142)
        Me.HandGun1.Name = "HandGun1"
        Me.HandGun1.Size = New System.Drawing.Size(104, 21)
        Me.HandGun1.TabIndex = 107
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(129, 214)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 15)
        Me.Label40.TabIndex = 101
        Me.Label40.Text = "Lethal"
        '
        'PriPerk21
        '
        Me.PriPerk21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk21.FormattingEnabled = True
        Me.PriPerk21.Location = New System.Drawing.Point(478, 84)
        Me.PriPerk21.Name = "PriPerk21"
        Me.PriPerk21.Size = New System.Drawing.Size(95, 21)
        Me.PriPerk21.TabIndex = 91
        Me.PriPerk21.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(42, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 15)
        Me.Label41.TabIndex = 114
        Me.Label41.Text = "Name :"
        '
        'PriFertig1
        '
        Me.PriFertig1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriFertig1.FormattingEnabled = True
        Me.PriFertig1.Location = New System.Drawing.Point(258, 84)
        Me.PriFertig1.Name = "PriFertig1"
        Me.PriFertig1.Size = New System.Drawing.Size(95, 21)
        Me.PriFertig1.TabIndex = 87
        '
        'ListPerk31
        '
        Me.ListPerk31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk31.FormattingEnabled = True
        Me.ListPerk31.Items.AddRange(New Object() {"Marksman", "Stalker", "Sitrep", "Steady Aim", "Dead Silence"})
        Me.ListPerk31.Location = New System.Drawing.Point(354, 184)
        Me.ListPerk31.Name = "ListPerk31"
        Me.ListPerk31.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk31.TabIndex = 100
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(208, 108)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(153, 31)
        Me.Label42.TabIndex = 109
        Me.Label42.Text = "Secondary"
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {"Assault Rifles", "Sub Machine Guns", "Light Machine Guns", "Sniper Rifles", "Shoutguns", "Riot Shield"})
        Me.ComboBox28.Location = New System.Drawing.Point(12, 84)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox28.TabIndex = 86
        '
        'MachinePistols1
        '
        Me.MachinePistols1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MachinePistols1.FormattingEnabled = True
        Me.MachinePistols1.Items.AddRange(New Object() {"FMG9", "MP9", "Skorpion", "G18"})
        Me.MachinePistols1.Location = New System.Drawing.Point(237, 142)
        Me.MachinePistols1.Name = "MachinePistols1"
        Me.MachinePistols1.Size = New System.Drawing.Size(104, 21)
        Me.MachinePistols1.TabIndex = 112
        '
        'ListLet1
        '
        Me.ListLet1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListLet1.FormattingEnabled = True
        Me.ListLet1.Items.AddRange(New Object() {"Frag", "Semtex", "Throwing Knife", "Bouncing Betty", "Claymore", "C4"})
        Me.ListLet1.Location = New System.Drawing.Point(100, 232)
        Me.ListLet1.Name = "ListLet1"
        Me.ListLet1.Size = New System.Drawing.Size(121, 21)
        Me.ListLet1.TabIndex = 102
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(135, 166)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 15)
        Me.Label43.TabIndex = 95
        Me.Label43.Text = "Perk 1"
        '
        'Assault2
        '
        Me.Assault2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Assault2.FormattingEnabled = True
        Me.Assault2.Items.AddRange(New Object() {"M4A1", "M16A4", "SCAR-L", "CM901", "TYP95", "G36C", "ACR6.8", "MK14", "AK-47", "FAD"})
        Me.Assault2.Location = New System.Drawing.Point(139, 84)
        Me.Assault2.Name = "Assault2"
        Me.Assault2.Size = New System.Drawing.Size(104, 21)
        Me.Assault2.TabIndex = 90
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(382, 166)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 15)
        Me.Label44.TabIndex = 99
        Me.Label44.Text = "Perk 3"
        '
        'ListDeath1
        '
        Me.ListDeath1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDeath1.FormattingEnabled = True
        Me.ListDeath1.Items.AddRange(New Object() {"Juiced", "Revenge", "Final Stand", "Martyrium", "Deadman's hand", "Hollow Points"})
        Me.ListDeath1.Location = New System.Drawing.Point(354, 232)
        Me.ListDeath1.Name = "ListDeath1"
        Me.ListDeath1.Size = New System.Drawing.Size(121, 21)
        Me.ListDeath1.TabIndex = 106
        '
        'lightMa2
        '
        Me.lightMa2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lightMa2.FormattingEnabled = True
        Me.lightMa2.Items.AddRange(New Object() {"L86LSW", "MG36", "PKPPECHNEG", "MK46", "M60E4"})
        Me.lightMa2.Location = New System.Drawing.Point(139, 84)
        Me.lightMa2.Name = "lightMa2"
        Me.lightMa2.Size = New System.Drawing.Size(104, 21)
        Me.lightMa2.TabIndex = 85
        '
        'SuBMA2
        '
        Me.SuBMA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SuBMA2.FormattingEnabled = True
        Me.SuBMA2.Items.AddRange(New Object() {"MP5", "UMP45", "PP90M1", "P90", "PM-9", "MP7"})
        Me.SuBMA2.Location = New System.Drawing.Point(138, 84)
        Me.SuBMA2.Name = "SuBMA2"
        Me.SuBMA2.Size = New System.Drawing.Size(104, 21)
        Me.SuBMA2.TabIndex = 89
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(255, 214)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(57, 15)
        Me.Label45.TabIndex = 103
        Me.Label45.Text = "Tactical"
        '
        'ListPerk11
        '
        Me.ListPerk11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk11.FormattingEnabled = True
        Me.ListPerk11.Items.AddRange(New Object() {"Recon", "Slight of Hand", "Blind Eye", "Extreme Conditioning", "Scavenger"})
        Me.ListPerk11.Location = New System.Drawing.Point(100, 184)
        Me.ListPerk11.Name = "ListPerk11"
        Me.ListPerk11.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk11.TabIndex = 96
        '
        'SecPerk1
        '
        Me.SecPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecPerk1.FormattingEnabled = True
        Me.SecPerk1.Location = New System.Drawing.Point(347, 142)
        Me.SecPerk1.Name = "SecPerk1"
        Me.SecPerk1.Size = New System.Drawing.Size(95, 21)
        Me.SecPerk1.TabIndex = 110
        Me.SecPerk1.Visible = False
        '
        'ListPerk21
        '
        Me.ListPerk21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk21.FormattingEnabled = True
    End Sub

End Class
