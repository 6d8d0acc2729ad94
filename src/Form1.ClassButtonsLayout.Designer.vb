Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        MButton6.ForeColor = System.Drawing.Color.White
        MButton6.Location = New System.Drawing.Point(358, 0)
        MButton6.Name = "MButton6"
        MButton6.Size = New System.Drawing.Size(97, 40)
        MButton6.TabIndex = 119
        MButton6.Text = "CustomClass 4"
        MButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton7.ForeColor = System.Drawing.Color.White
        MButton7.Location = New System.Drawing.Point(262, 0)
        MButton7.Name = "MButton7"
        MButton7.Size = New System.Drawing.Size(97, 40)
        MButton7.TabIndex = 118
        MButton7.Text = "CustomClass 3"
        MButton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton5.ForeColor = System.Drawing.Color.White
        MButton5.Location = New System.Drawing.Point(166, 0)
        MButton5.Name = "MButton5"
        MButton5.Size = New System.Drawing.Size(97, 40)
        MButton5.TabIndex = 117
        MButton5.Text = "CustomClass 2"
        MButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton4.ForeColor = System.Drawing.Color.White
        MButton4.Location = New System.Drawing.Point(70, 0)
        MButton4.Name = "MButton4"
        MButton4.Size = New System.Drawing.Size(97, 40)
        MButton4.TabIndex = 38
        MButton4.Text = "CustomClass 1"
        btnSetTC1Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        btnSetTC1Name.ForeColor = System.Drawing.Color.White
        btnSetTC1Name.Location = New System.Drawing.Point(460, 14)
        btnSetTC1Name.Name = "btnSetTC1Name"
        btnSetTC1Name.Size = New System.Drawing.Size(58, 23)
        btnSetTC1Name.TabIndex = 83
        btnSetTC1Name.Text = "Set Name"
        btnShowTC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        btnShowTC1.ForeColor = System.Drawing.Color.White
        btnShowTC1.Location = New System.Drawing.Point(556, 13)
        btnShowTC1.Name = "btnShowTC1"
        btnShowTC1.Size = New System.Drawing.Size(41, 21)
        btnShowTC1.TabIndex = 84
        btnShowTC1.Text = ">>"
        MButton16.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton16.ForeColor = System.Drawing.Color.White
        MButton16.Location = New System.Drawing.Point(454, 0)
        MButton16.Name = "MButton16"
        MButton16.Size = New System.Drawing.Size(97, 40)
        MButton16.TabIndex = 120
        MButton16.Text = "CustomClass 5"
        MButton17.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton17.ForeColor = System.Drawing.Color.White
        MButton17.Location = New System.Drawing.Point(358, 0)
        MButton17.Name = "MButton17"
        MButton17.Size = New System.Drawing.Size(97, 40)
        MButton17.TabIndex = 119
        MButton17.Text = "CustomClass 4"
        MButton18.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton18.ForeColor = System.Drawing.Color.White
        MButton18.Location = New System.Drawing.Point(262, 0)
        MButton18.Name = "MButton18"
        MButton18.Size = New System.Drawing.Size(97, 40)
        MButton18.TabIndex = 118
        MButton18.Text = "CustomClass 3"
        MButton19.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton19.ForeColor = System.Drawing.Color.White
        MButton19.Location = New System.Drawing.Point(166, 0)
        MButton19.Name = "MButton19"
        MButton19.Size = New System.Drawing.Size(97, 40)
        MButton19.TabIndex = 117
        MButton19.Text = "CustomClass 2"
        MButton20.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton20.ForeColor = System.Drawing.Color.White
        MButton20.Location = New System.Drawing.Point(70, 0)
        MButton20.Name = "MButton20"
        MButton20.Size = New System.Drawing.Size(97, 40)
        MButton20.TabIndex = 38
        MButton20.Text = "CustomClass 1"
        btnSetTC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        btnSetTC1.ForeColor = System.Drawing.Color.White
        btnSetTC1.Location = New System.Drawing.Point(460, 14)
        btnSetTC1.Name = "btnSetTC1"
        btnSetTC1.Size = New System.Drawing.Size(58, 23)
        btnSetTC1.TabIndex = 83
        btnSetTC1.Text = "Set Name"
        MButton22.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton22.ForeColor = System.Drawing.Color.White
        MButton22.Location = New System.Drawing.Point(556, 13)
        MButton22.Name = "MButton22"
        MButton22.Size = New System.Drawing.Size(41, 21)
        MButton22.TabIndex = 84
        MButton22.Text = ">>"
        MButton21.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton21.ForeColor = System.Drawing.Color.White
        MButton21.Location = New System.Drawing.Point(450, 387)
        MButton21.Name = "MButton21"
        MButton21.Size = New System.Drawing.Size(88, 23)
        MButton21.TabIndex = 39
        MButton21.Text = "Save Server.cfg"
        MButton26.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton26.ForeColor = System.Drawing.Color.White
        MButton26.Location = New System.Drawing.Point(274, 136)
        MButton26.Name = "MButton26"
        MButton26.Size = New System.Drawing.Size(75, 23)
        MButton26.TabIndex = 190
        MButton26.Text = "Remove Map"
        MButton24.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton24.ForeColor = System.Drawing.Color.White
        MButton24.Location = New System.Drawing.Point(355, 136)
        MButton24.Name = "MButton24"
        MButton24.Size = New System.Drawing.Size(90, 23)
        MButton24.TabIndex = 188
        MButton24.Text = "Save MapCycle"
        MButton23.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton23.ForeColor = System.Drawing.Color.White
        MButton23.Location = New System.Drawing.Point(211, 136)
        MButton23.Name = "MButton23"
        MButton23.Size = New System.Drawing.Size(57, 23)
        MButton23.TabIndex = 39
        MButton23.Text = "Add Map"
        MButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton2.ForeColor = System.Drawing.Color.White
        MButton2.Location = New System.Drawing.Point(540, 1)
        MButton2.Name = "MButton2"
        MButton2.Size = New System.Drawing.Size(41, 23)
        MButton2.TabIndex = 12
        MButton2.Text = "Info"
        MButton1.ForeColor = System.Drawing.Color.White
        MButton1.Location = New System.Drawing.Point(582, 1)
        MButton1.Name = "MButton1"
        MButton1.Size = New System.Drawing.Size(23, 23)
        MButton1.TabIndex = 11
        MButton1.Text = "X"
        MTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        MTheme1.Location = New System.Drawing.Point(0, 0)
        MTheme1.Name = "MTheme1"
        MTheme1.Size = New System.Drawing.Size(607, 462)
        MTheme1.TabIndex = 38
        MTheme1.Text = "MW3 DedServer Configurator V1.1 By.SampleAuthor /  SampleTeam."
        MTheme1.TitleAlign = System.Windows.Forms.HorizontalAlignment.Center
        MTheme1.TitleHeight = 25
        MButton14.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton14.ForeColor = System.Drawing.Color.White
        MButton14.Location = New System.Drawing.Point(460, 14)
        MButton14.Name = "MButton14"
        MButton14.Size = New System.Drawing.Size(58, 23)
        MButton14.TabIndex = 83
        MButton14.Text = "Set Name"
        MButton15.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton15.ForeColor = System.Drawing.Color.White
        MButton15.Location = New System.Drawing.Point(556, 13)
        MButton15.Name = "MButton15"
        MButton15.Size = New System.Drawing.Size(41, 21)
        MButton15.TabIndex = 84
        MButton15.Text = ">>"
        MButton9.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton9.ForeColor = System.Drawing.Color.White
        MButton9.Location = New System.Drawing.Point(454, 0)
        MButton9.Name = "MButton9"
        MButton9.Size = New System.Drawing.Size(97, 40)
        MButton9.TabIndex = 120
        MButton9.Text = "CustomClass 1"
        MButton10.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton10.ForeColor = System.Drawing.Color.White
        MButton10.Location = New System.Drawing.Point(358, 0)
        MButton10.Name = "MButton10"
        MButton10.Size = New System.Drawing.Size(97, 40)
        MButton10.TabIndex = 119
        MButton10.Text = "CustomClass 1"
        MButton11.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton11.ForeColor = System.Drawing.Color.White
        MButton11.Location = New System.Drawing.Point(262, 0)
        MButton11.Name = "MButton11"
        MButton11.Size = New System.Drawing.Size(97, 40)
        MButton11.TabIndex = 118
        MButton11.Text = "CustomClass 1"
        MButton12.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton12.ForeColor = System.Drawing.Color.White
        MButton12.Location = New System.Drawing.Point(166, 0)
        MButton12.Name = "MButton12"
        MButton12.Size = New System.Drawing.Size(97, 40)
        MButton12.TabIndex = 117
        MButton12.Text = "CustomClass 1"
        MButton13.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        MButton13.ForeColor = System.Drawing.Color.White
        MButton13.Location = New System.Drawing.Point(70, 0)
        MButton13.Name = "MButton13"
        MButton13.Size = New System.Drawing.Size(97, 40)
        MButton13.TabIndex = 38
        MButton13.Text = "CustomClass 1"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(607, 462)
        Me.Controls.Add(Me.MButton3)
        Me.Controls.Add(Me.GameSettings)
        Me.Controls.Add(Me.MButton2)
        Me.Controls.Add(Me.MButton1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MW3 DedServer Configurator"
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.PanT1C1.ResumeLayout(False)
        Me.PanT1C1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GameSettings.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
