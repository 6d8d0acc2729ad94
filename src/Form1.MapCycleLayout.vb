Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListPerk21.Items.AddRange(New Object() {"Quickdraw", "Blast Shield", "Hardline", "Assassin", "Overkill"})
        Me.ListPerk21.Location = New System.Drawing.Point(227, 184)
        Me.ListPerk21.Name = "ListPerk21"
        Me.ListPerk21.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk21.TabIndex = 98
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(371, 214)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 15)
        Me.Label46.TabIndex = 105
        Me.Label46.Text = "DeathStreak"
        '
        'Sniper2
        '
        Me.Sniper2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sniper2.FormattingEnabled = True
        Me.Sniper2.Items.AddRange(New Object() {"BARETTKAL.50", "L118A", "DRAGUNOW", "AS50", "RSASS", "MSR"})
        Me.Sniper2.Location = New System.Drawing.Point(138, 84)
        Me.Sniper2.Name = "Sniper2"
        Me.Sniper2.Size = New System.Drawing.Size(104, 21)
        Me.Sniper2.TabIndex = 88
        '
        'Shoutgun2
        '
        Me.Shoutgun2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Shoutgun2.FormattingEnabled = True
        Me.Shoutgun2.Items.AddRange(New Object() {"USAS12", "KSG12", "SPAS-12", "AA-12", "STRIKER", "MODELL1887"})
        Me.Shoutgun2.Location = New System.Drawing.Point(138, 84)
        Me.Shoutgun2.Name = "Shoutgun2"
        Me.Shoutgun2.Size = New System.Drawing.Size(104, 21)
        Me.Shoutgun2.TabIndex = 94
        '
        'ListTac1
        '
        Me.ListTac1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListTac1.FormattingEnabled = True
        Me.ListTac1.Items.AddRange(New Object() {"Flash Grenade", "Concussion Grenade", "Scrambler", "EMP Grenade", "Smoke Grenade", "Trophy System", "Tactical Insertion", "Portable Radar"})
        Me.ListTac1.Location = New System.Drawing.Point(227, 232)
        Me.ListTac1.Name = "ListTac1"
        Me.ListTac1.Size = New System.Drawing.Size(121, 21)
        Me.ListTac1.TabIndex = 104
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(255, 166)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 15)
        Me.Label47.TabIndex = 97
        Me.Label47.Text = "Perk 2"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Label74)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.MButton26)
        Me.TabPage6.Controls.Add(Me.ListBox1)
        Me.TabPage6.Controls.Add(Me.SaveMapCyCle)
        Me.TabPage6.Controls.Add(Me.txtFallen)
        Me.TabPage6.Controls.Add(Me.txtVillage)
        Me.TabPage6.Controls.Add(Me.txtUnderground)
        Me.TabPage6.Controls.Add(Me.txtSeatown)
        Me.TabPage6.Controls.Add(Me.txtOutpost)
        Me.TabPage6.Controls.Add(Me.txtArkaden)
        Me.TabPage6.Controls.Add(Me.txtResistance)
        Me.TabPage6.Controls.Add(Me.txtBakaara)
        Me.TabPage6.Controls.Add(Me.txtInterchange)
        Me.TabPage6.Controls.Add(Me.txtHardhat)
        Me.TabPage6.Controls.Add(Me.txtDownturn)
        Me.TabPage6.Controls.Add(Me.txtDome)
        Me.TabPage6.Controls.Add(Me.txtCarbon)
        Me.TabPage6.Controls.Add(Me.txtMission)
        Me.TabPage6.Controls.Add(Me.txtBootLeg)
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.txtDSR)
        Me.TabPage6.Controls.Add(Me.txtLockDown)
        Me.TabPage6.Controls.Add(Me.txtMapCycle)
        Me.TabPage6.Controls.Add(Me.lblWeig)
        Me.TabPage6.Controls.Add(Me.TrackBar5)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.ListMap)
        Me.TabPage6.Controls.Add(Me.MButton24)
        Me.TabPage6.Controls.Add(Me.MButton23)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(610, 420)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "MapCycle"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ListBox1.ForeColor = System.Drawing.Color.White
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(54, 178)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(142, 95)
        Me.ListBox1.TabIndex = 189
        '
        'SaveMapCyCle
        '
        Me.SaveMapCyCle.Location = New System.Drawing.Point(251, 277)
        Me.SaveMapCyCle.Name = "SaveMapCyCle"
        Me.SaveMapCyCle.Size = New System.Drawing.Size(305, 137)
        Me.SaveMapCyCle.TabIndex = 187
        Me.SaveMapCyCle.Text = ""
        Me.SaveMapCyCle.Visible = False
        '
        'txtFallen
        '
        Me.txtFallen.Location = New System.Drawing.Point(341, 200)
        Me.txtFallen.Name = "txtFallen"
        Me.txtFallen.Size = New System.Drawing.Size(100, 20)
        Me.txtFallen.TabIndex = 186
        Me.txtFallen.Visible = False
        '
        'txtVillage
        '
        Me.txtVillage.Location = New System.Drawing.Point(226, 286)
        Me.txtVillage.Name = "txtVillage"
        Me.txtVillage.Size = New System.Drawing.Size(100, 20)
        Me.txtVillage.TabIndex = 185
        Me.txtVillage.Visible = False
        '
        'txtUnderground
        '
        Me.txtUnderground.Location = New System.Drawing.Point(225, 260)
        Me.txtUnderground.Name = "txtUnderground"
        Me.txtUnderground.Size = New System.Drawing.Size(100, 20)
        Me.txtUnderground.TabIndex = 184
        Me.txtUnderground.Visible = False
        '
        'txtSeatown
        '
        Me.txtSeatown.Location = New System.Drawing.Point(225, 234)
        Me.txtSeatown.Name = "txtSeatown"
        Me.txtSeatown.Size = New System.Drawing.Size(100, 20)
        Me.txtSeatown.TabIndex = 183
        Me.txtSeatown.Visible = False
        '
        'txtOutpost
        '
        Me.txtOutpost.Location = New System.Drawing.Point(226, 208)
        Me.txtOutpost.Name = "txtOutpost"
        Me.txtOutpost.Size = New System.Drawing.Size(100, 20)
        Me.txtOutpost.TabIndex = 182
        Me.txtOutpost.Visible = False
        '
        'txtArkaden
        '
        Me.txtArkaden.Location = New System.Drawing.Point(226, 182)
        Me.txtArkaden.Name = "txtArkaden"
        Me.txtArkaden.Size = New System.Drawing.Size(100, 20)
        Me.txtArkaden.TabIndex = 181
        Me.txtArkaden.Visible = False
        '
        'txtResistance
        '
        Me.txtResistance.Location = New System.Drawing.Point(120, 287)
        Me.txtResistance.Name = "txtResistance"
        Me.txtResistance.Size = New System.Drawing.Size(100, 20)
        Me.txtResistance.TabIndex = 180
        Me.txtResistance.Visible = False
        '
        'txtBakaara
        '
        Me.txtBakaara.Location = New System.Drawing.Point(119, 261)
        Me.txtBakaara.Name = "txtBakaara"
        Me.txtBakaara.Size = New System.Drawing.Size(100, 20)
        Me.txtBakaara.TabIndex = 179
        Me.txtBakaara.Visible = False
        '
        'txtInterchange
        '
        Me.txtInterchange.Location = New System.Drawing.Point(119, 235)
        Me.txtInterchange.Name = "txtInterchange"
        Me.txtInterchange.Size = New System.Drawing.Size(100, 20)
        Me.txtInterchange.TabIndex = 178
        Me.txtInterchange.Visible = False
        '
        'txtHardhat
        '
        Me.txtHardhat.Location = New System.Drawing.Point(120, 209)
        Me.txtHardhat.Name = "txtHardhat"
        Me.txtHardhat.Size = New System.Drawing.Size(100, 20)
        Me.txtHardhat.TabIndex = 177
        Me.txtHardhat.Visible = False
        '
        'txtDownturn
        '
        Me.txtDownturn.Location = New System.Drawing.Point(120, 183)
        Me.txtDownturn.Name = "txtDownturn"
        Me.txtDownturn.Size = New System.Drawing.Size(100, 20)
        Me.txtDownturn.TabIndex = 176
        Me.txtDownturn.Visible = False
        '
        'txtDome
        '
        Me.txtDome.Location = New System.Drawing.Point(14, 286)
        Me.txtDome.Name = "txtDome"
        Me.txtDome.Size = New System.Drawing.Size(100, 20)
        Me.txtDome.TabIndex = 175
        Me.txtDome.Visible = False
        '
        'txtCarbon
        '
        Me.txtCarbon.Location = New System.Drawing.Point(13, 260)
        Me.txtCarbon.Name = "txtCarbon"
        Me.txtCarbon.Size = New System.Drawing.Size(100, 20)
        Me.txtCarbon.TabIndex = 174
        Me.txtCarbon.Visible = False
        '
        'txtMission
        '
        Me.txtMission.Location = New System.Drawing.Point(13, 234)
        Me.txtMission.Name = "txtMission"
        Me.txtMission.Size = New System.Drawing.Size(100, 20)
        Me.txtMission.TabIndex = 173
        Me.txtMission.Visible = False
        '
        'txtBootLeg
        '
        Me.txtBootLeg.Location = New System.Drawing.Point(14, 208)
        Me.txtBootLeg.Name = "txtBootLeg"
        Me.txtBootLeg.Size = New System.Drawing.Size(100, 20)
        Me.txtBootLeg.TabIndex = 172
        Me.txtBootLeg.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(81, 64)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(105, 15)
        Me.Label72.TabIndex = 171
        Me.Label72.Text = ".dsr FileName :"
        '
        'txtDSR
        '
        Me.txtDSR.Location = New System.Drawing.Point(192, 59)
        Me.txtDSR.Name = "txtDSR"
        Me.txtDSR.Size = New System.Drawing.Size(278, 20)
        Me.txtDSR.TabIndex = 170
        Me.txtDSR.Text = "TDM_default"
        '
        'txtLockDown
        '
        Me.txtLockDown.Location = New System.Drawing.Point(14, 182)
        Me.txtLockDown.Name = "txtLockDown"
        Me.txtLockDown.Size = New System.Drawing.Size(100, 20)
        Me.txtLockDown.TabIndex = 169
        Me.txtLockDown.Visible = False
        '
        'txtMapCycle
        '
        Me.txtMapCycle.Location = New System.Drawing.Point(25, 313)
        Me.txtMapCycle.Name = "txtMapCycle"
        Me.txtMapCycle.Size = New System.Drawing.Size(161, 77)
        Me.txtMapCycle.TabIndex = 168
        Me.txtMapCycle.Text = resources.GetString("txtMapCycle.Text")
        Me.txtMapCycle.Visible = False
        '
        'lblWeig
        '
        Me.lblWeig.AutoSize = True
        Me.lblWeig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeig.ForeColor = System.Drawing.Color.White
        Me.lblWeig.Location = New System.Drawing.Point(469, 98)
        Me.lblWeig.Name = "lblWeig"
        Me.lblWeig.Size = New System.Drawing.Size(39, 15)
        Me.lblWeig.TabIndex = 167
        Me.lblWeig.Text = "1000"
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(184, 91)
        Me.TrackBar5.Maximum = 1000
        Me.TrackBar5.Minimum = 1
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(299, 45)
        Me.TrackBar5.TabIndex = 166
        Me.TrackBar5.Value = 1
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(81, 104)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 15)
        Me.Label70.TabIndex = 165
        Me.Label70.Text = "Weight* :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(81, 27)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(43, 15)
        Me.Label69.TabIndex = 164
        Me.Label69.Text = "Map :"
        '
        'ListMap
        '
        Me.ListMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListMap.FormattingEnabled = True
        Me.ListMap.Items.AddRange(New Object() {"Lockdown", "Bootleg", "Mission", "Carbon", "Dome", "Downturn", "Hardhat", "Interchange", "Bakaara", "Resistance", "Arkaden", "Outpost", "Seatown", "Underground", "Village", "Fallen"})
        Me.ListMap.Location = New System.Drawing.Point(192, 22)
        Me.ListMap.Name = "ListMap"
        Me.ListMap.Size = New System.Drawing.Size(278, 21)
        Me.ListMap.TabIndex = 163
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(365, 310)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 11)
        Me.Label2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.ComboBox3)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.ComboBox4)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.ComboBox5)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.ComboBox6)
        Me.Panel1.Controls.Add(Me.ComboBox7)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.ComboBox8)
        Me.Panel1.Controls.Add(Me.ComboBox9)
        Me.Panel1.Controls.Add(Me.ComboBox10)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.MButton14)
        Me.Panel1.Controls.Add(Me.ComboBox11)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.ComboBox12)
        Me.Panel1.Controls.Add(Me.ComboBox13)
        Me.Panel1.Controls.Add(Me.ComboBox14)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.ComboBox15)
        Me.Panel1.Controls.Add(Me.ComboBox16)
        Me.Panel1.Controls.Add(Me.ComboBox17)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.ComboBox18)
        Me.Panel1.Controls.Add(Me.ComboBox19)
        Me.Panel1.Controls.Add(Me.ComboBox20)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.MButton15)
        Me.Panel1.Location = New System.Drawing.Point(2, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(605, 338)
        Me.Panel1.TabIndex = 116
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(221, 256)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(204, 31)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "CustomClass1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"SMAW", "Javelin", "Stinger", "XM25", "M320 GLM", "RPG-7"})
        Me.ComboBox1.Location = New System.Drawing.Point(237, 142)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox1.TabIndex = 111
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(108, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(339, 20)
        Me.TextBox1.TabIndex = 113
        Me.TextBox1.Text = "CustomClass1"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(45, 48)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox2.TabIndex = 115
        Me.CheckBox2.Text = "Class In Use?!"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(368, 84)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox2.TabIndex = 92
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Machine Pistols", "Hand Guns", "Launchers"})
        Me.ComboBox3.Location = New System.Drawing.Point(119, 142)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox3.TabIndex = 108
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(235, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(114, 31)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "Primary"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"USP .45 Taktik", "P99", "MP412", ".44 Magnum", "Five-Seven", "Desert Eagle"})
        Me.ComboBox4.Location = New System.Drawing.Point(237, 142)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox4.TabIndex = 107
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(129, 214)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(47, 15)
        Me.Label30.TabIndex = 101
        Me.Label30.Text = "Lethal"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(478, 84)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox5.TabIndex = 91
        Me.ComboBox5.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(42, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 15)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "Name :"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(258, 84)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox6.TabIndex = 87
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Marksman", "Stalker", "Sitrep", "Steady Aim", "Dead Silence"})
        Me.ComboBox7.Location = New System.Drawing.Point(354, 184)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox7.TabIndex = 100
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(208, 108)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(153, 31)
        Me.Label32.TabIndex = 109
        Me.Label32.Text = "Secondary"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Assault Rifles", "Sub Machine Guns", "Light Machine Guns", "Sniper Rifles", "Shoutguns", "Riot Shield"})
        Me.ComboBox8.Location = New System.Drawing.Point(12, 84)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox8.TabIndex = 86
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"FMG9", "MP9", "Skorpion", "G18"})
        Me.ComboBox9.Location = New System.Drawing.Point(237, 142)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox9.TabIndex = 112
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"Frag", "Semtex", "Throwing Knife", "Bouncing Betty", "Claymore", "C4"})
        Me.ComboBox10.Location = New System.Drawing.Point(100, 232)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox10.TabIndex = 102
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(135, 166)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 15)
        Me.Label33.TabIndex = 95
        Me.Label33.Text = "Perk 1"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"M4A1", "M16A4", "SCAR-L", "CM901", "TYP95", "G36C", "ACR6.8", "MK14", "AK-47", "FAD"})
        Me.ComboBox11.Location = New System.Drawing.Point(139, 84)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox11.TabIndex = 90
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(382, 166)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 15)
        Me.Label34.TabIndex = 99
        Me.Label34.Text = "Perk 3"
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"Juiced", "Revenge", "Final Stand", "Martyrium", "Deadman's hand", "Hollow Points"})
        Me.ComboBox12.Location = New System.Drawing.Point(354, 232)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox12.TabIndex = 106
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"USAS12", "KSG12", "SPAS-12", "AA-12", "STRIKER", "MODELL1887"})
        Me.ComboBox13.Location = New System.Drawing.Point(139, 84)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox13.TabIndex = 85
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"MP5", "UMP45", "PP90M1", "P90", "PM-9", "MP7"})
        Me.ComboBox14.Location = New System.Drawing.Point(139, 84)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox14.TabIndex = 89
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(255, 214)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 15)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Tactical"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Recon", "Slight of Hand", "Blind Eye", "Extreme Conditioning", "Scavenger"})
        Me.ComboBox15.Location = New System.Drawing.Point(100, 184)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox15.TabIndex = 96
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(347, 142)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox16.TabIndex = 110
        Me.ComboBox16.Visible = False
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"Quickdraw", "Blast Shield", "Hardline", "Assassin", "Overkill"})
        Me.ComboBox17.Location = New System.Drawing.Point(227, 184)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox17.TabIndex = 98
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(371, 214)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 15)
        Me.Label36.TabIndex = 105
        Me.Label36.Text = "DeathStreak"
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"BARETTKAL.50", "L118A", "DRAGUNOW", "AS50", "RSASS", "MSR"})
        Me.ComboBox18.Location = New System.Drawing.Point(139, 84)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox18.TabIndex = 88
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"L86LSW", "MG36", "PKPPECHNEG", "MK46", "M60E4"})
        Me.ComboBox19.Location = New System.Drawing.Point(138, 84)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox19.TabIndex = 94
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"Flash Grenade", "Concussion Grenade", "Scrambler", "EMP Grenade", "Smoke Grenade", "Trophy System", "Tactical Insertion", "Portable Radar"})
        Me.ComboBox20.Location = New System.Drawing.Point(227, 232)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox20.TabIndex = 104
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(255, 166)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 15)
        Me.Label37.TabIndex = 97
        Me.Label37.Text = "Perk 2"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(219, 178)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(203, 15)
        Me.Label73.TabIndex = 191
        Me.Label73.Text = "*Selection is weighted random"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(224, 193)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(282, 15)
        Me.Label74.TabIndex = 192
        Me.Label74.Text = "(higher weights increase selection chance)"
        '
        'MButton3
        '
        Me.MButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.MButton3.ForeColor = System.Drawing.Color.White
        Me.MButton3.Location = New System.Drawing.Point(498, 1)
        Me.MButton3.Name = "MButton3"
        Me.MButton3.Size = New System.Drawing.Size(41, 23)
        Me.MButton3.TabIndex = 37
        Me.MButton3.Text = "Save"
        '
        'MButton8
        '
        Me.MButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.MButton8.ForeColor = System.Drawing.Color.White
        Me.MButton8.Location = New System.Drawing.Point(454, 0)
        Me.MButton8.Name = "MButton8"
        Me.MButton8.Size = New System.Drawing.Size(97, 40)
        Me.MButton8.TabIndex = 120
        Me.MButton8.Text = "CustomClass 5"
        '
        'MButton6
        '
        Me.MButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
    End Sub

End Class
