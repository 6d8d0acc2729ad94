<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Team1Class1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ImgPri = New System.Windows.Forms.PictureBox()
        Me.ImgAuf = New System.Windows.Forms.PictureBox()
        Me.ImgAuf2 = New System.Windows.Forms.PictureBox()
        Me.ImgFert = New System.Windows.Forms.PictureBox()
        Me.ImgSec = New System.Windows.Forms.PictureBox()
        Me.ImgSecAuf = New System.Windows.Forms.PictureBox()
        Me.ImgLet = New System.Windows.Forms.PictureBox()
        Me.ImgTac = New System.Windows.Forms.PictureBox()
        Me.ImgPerk1 = New System.Windows.Forms.PictureBox()
        Me.ImgPerk2 = New System.Windows.Forms.PictureBox()
        Me.ImgPerk3 = New System.Windows.Forms.PictureBox()
        Me.ImgDeath = New System.Windows.Forms.PictureBox()
        CType(Me.ImgPri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAuf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgFert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSecAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgDeath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgPri
        '
        Me.ImgPri.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgPri.Location = New System.Drawing.Point(12, 35)
        Me.ImgPri.Name = "ImgPri"
        Me.ImgPri.Size = New System.Drawing.Size(200, 100)
        Me.ImgPri.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgPri.TabIndex = 0
        Me.ImgPri.TabStop = False
        '
        'ImgAuf
        '
        Me.ImgAuf.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgAuf.Location = New System.Drawing.Point(222, 35)
        Me.ImgAuf.Name = "ImgAuf"
        Me.ImgAuf.Size = New System.Drawing.Size(100, 48)
        Me.ImgAuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgAuf.TabIndex = 1
        Me.ImgAuf.TabStop = False
        '
        'ImgAuf2
        '
        Me.ImgAuf2.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgAuf2.Location = New System.Drawing.Point(222, 87)
        Me.ImgAuf2.Name = "ImgAuf2"
        Me.ImgAuf2.Size = New System.Drawing.Size(100, 48)
        Me.ImgAuf2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgAuf2.TabIndex = 2
        Me.ImgAuf2.TabStop = False
        '
        'ImgFert
        '
        Me.ImgFert.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgFert.Location = New System.Drawing.Point(332, 35)
        Me.ImgFert.Name = "ImgFert"
        Me.ImgFert.Size = New System.Drawing.Size(100, 48)
        Me.ImgFert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgFert.TabIndex = 3
        Me.ImgFert.TabStop = False
        '
        'ImgSec
        '
        Me.ImgSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgSec.Location = New System.Drawing.Point(12, 145)
        Me.ImgSec.Name = "ImgSec"
        Me.ImgSec.Size = New System.Drawing.Size(200, 100)
        Me.ImgSec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgSec.TabIndex = 4
        Me.ImgSec.TabStop = False
        '
        'ImgSecAuf
        '
        Me.ImgSecAuf.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgSecAuf.Location = New System.Drawing.Point(222, 145)
        Me.ImgSecAuf.Name = "ImgSecAuf"
        Me.ImgSecAuf.Size = New System.Drawing.Size(100, 48)
        Me.ImgSecAuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgSecAuf.TabIndex = 5
        Me.ImgSecAuf.TabStop = False
        '
        'ImgLet
        '
        Me.ImgLet.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgLet.Location = New System.Drawing.Point(12, 255)
        Me.ImgLet.Name = "ImgLet"
        Me.ImgLet.Size = New System.Drawing.Size(100, 60)
        Me.ImgLet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgLet.TabIndex = 6
        Me.ImgLet.TabStop = False
        '
        'ImgTac
        '
        Me.ImgTac.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgTac.Location = New System.Drawing.Point(122, 255)
        Me.ImgTac.Name = "ImgTac"
        Me.ImgTac.Size = New System.Drawing.Size(100, 60)
        Me.ImgTac.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgTac.TabIndex = 7
        Me.ImgTac.TabStop = False
        '
        'ImgPerk1
        '
        Me.ImgPerk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgPerk1.Location = New System.Drawing.Point(12, 325)
        Me.ImgPerk1.Name = "ImgPerk1"
        Me.ImgPerk1.Size = New System.Drawing.Size(100, 60)
        Me.ImgPerk1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgPerk1.TabIndex = 8
        Me.ImgPerk1.TabStop = False
        '
        'ImgPerk2
        '
        Me.ImgPerk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgPerk2.Location = New System.Drawing.Point(122, 325)
        Me.ImgPerk2.Name = "ImgPerk2"
        Me.ImgPerk2.Size = New System.Drawing.Size(100, 60)
        Me.ImgPerk2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgPerk2.TabIndex = 9
        Me.ImgPerk2.TabStop = False
        '
        'ImgPerk3
        '
        Me.ImgPerk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgPerk3.Location = New System.Drawing.Point(232, 325)
        Me.ImgPerk3.Name = "ImgPerk3"
        Me.ImgPerk3.Size = New System.Drawing.Size(100, 60)
        Me.ImgPerk3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgPerk3.TabIndex = 10
        Me.ImgPerk3.TabStop = False
        '
        'ImgDeath
        '
        Me.ImgDeath.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.ImgDeath.Location = New System.Drawing.Point(342, 325)
        Me.ImgDeath.Name = "ImgDeath"
        Me.ImgDeath.Size = New System.Drawing.Size(90, 60)
        Me.ImgDeath.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgDeath.TabIndex = 11
        Me.ImgDeath.TabStop = False
        '
        'Team1Class1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(449, 462)
        Me.Controls.Add(Me.ImgDeath)
        Me.Controls.Add(Me.ImgPerk3)
        Me.Controls.Add(Me.ImgPerk2)
        Me.Controls.Add(Me.ImgPerk1)
        Me.Controls.Add(Me.ImgTac)
        Me.Controls.Add(Me.ImgLet)
        Me.Controls.Add(Me.ImgSecAuf)
        Me.Controls.Add(Me.ImgSec)
        Me.Controls.Add(Me.ImgFert)
        Me.Controls.Add(Me.ImgAuf2)
        Me.Controls.Add(Me.ImgAuf)
        Me.Controls.Add(Me.ImgPri)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Team1Class1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Team1Class1"
        CType(Me.ImgPri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAuf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgFert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSecAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgDeath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgPri As System.Windows.Forms.PictureBox
    Friend WithEvents ImgAuf As System.Windows.Forms.PictureBox
    Friend WithEvents ImgAuf2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgFert As System.Windows.Forms.PictureBox
    Friend WithEvents ImgSec As System.Windows.Forms.PictureBox
    Friend WithEvents ImgSecAuf As System.Windows.Forms.PictureBox
    Friend WithEvents ImgLet As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTac As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgPerk3 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgDeath As System.Windows.Forms.PictureBox
End Class
