<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class game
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(game))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.tmrBG = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBadguysMove = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReload = New System.Windows.Forms.Timer(Me.components)
        Me.tmrInit = New System.Windows.Forms.Timer(Me.components)
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblPaused = New System.Windows.Forms.Label()
        Me.tmrBulletMove = New System.Windows.Forms.Timer(Me.components)
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tmrExplode = New System.Windows.Forms.Timer(Me.components)
        Me.tmrShake = New System.Windows.Forms.Timer(Me.components)
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.tmrEndTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEndGame = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGetMouse = New System.Windows.Forms.Timer(Me.components)
        Me.picLife1 = New System.Windows.Forms.PictureBox()
        Me.picLife2 = New System.Windows.Forms.PictureBox()
        Me.picLife3 = New System.Windows.Forms.PictureBox()
        Me.picMute = New System.Windows.Forms.PictureBox()
        Me.picThem3 = New System.Windows.Forms.PictureBox()
        Me.picThem2 = New System.Windows.Forms.PictureBox()
        Me.picThem1 = New System.Windows.Forms.PictureBox()
        Me.picFlash = New System.Windows.Forms.PictureBox()
        Me.picYou = New System.Windows.Forms.PictureBox()
        Me.picBG = New System.Windows.Forms.PictureBox()
        CType(Me.picLife1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLife2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLife3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picThem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picThem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picThem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 429)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Score"
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.White
        Me.lblScore.Location = New System.Drawing.Point(3, 448)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(14, 13)
        Me.lblScore.TabIndex = 1
        Me.lblScore.Text = "0"
        '
        'tmrBG
        '
        Me.tmrBG.Interval = 15
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 25
        '
        'tmrBadguysMove
        '
        Me.tmrBadguysMove.Interval = 25
        '
        'tmrInit
        '
        Me.tmrInit.Interval = 2000
        '
        'lblPaused
        '
        Me.lblPaused.AutoSize = True
        Me.lblPaused.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaused.ForeColor = System.Drawing.Color.Red
        Me.lblPaused.Location = New System.Drawing.Point(73, 224)
        Me.lblPaused.Name = "lblPaused"
        Me.lblPaused.Size = New System.Drawing.Size(121, 39)
        Me.lblPaused.TabIndex = 8
        Me.lblPaused.Text = "PAUSED"
        '
        'tmrBulletMove
        '
        Me.tmrBulletMove.Interval = 10
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.Color.White
        Me.lblLevel.Location = New System.Drawing.Point(3, 492)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(14, 13)
        Me.lblLevel.TabIndex = 10
        Me.lblLevel.Text = "1"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 473)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Level"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tmrExplode
        '
        Me.tmrExplode.Interval = 50
        '
        'tmrShake
        '
        Me.tmrShake.Interval = 10
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(62, 162)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(141, 39)
        Me.lblMsg.TabIndex = 15
        Me.lblMsg.Text = "MESSAGE"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrEndTimer
        '
        Me.tmrEndTimer.Interval = 25
        '
        'tmrEndGame
        '
        Me.tmrEndGame.Interval = 1400
        '
        'tmrGetMouse
        '
        Me.tmrGetMouse.Enabled = True
        Me.tmrGetMouse.Interval = 15
        '
        'picLife1
        '
        Me.picLife1.BackColor = System.Drawing.Color.Transparent
        Me.picLife1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLife1.Image = My.Resources.Resources.life
        Me.picLife1.Location = New System.Drawing.Point(196, 484)
        Me.picLife1.Name = "picLife1"
        Me.picLife1.Size = New System.Drawing.Size(16, 16)
        Me.picLife1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLife1.TabIndex = 19
        Me.picLife1.TabStop = False
        '
        'picLife2
        '
        Me.picLife2.BackColor = System.Drawing.Color.Transparent
        Me.picLife2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLife2.Image = My.Resources.Resources.life
        Me.picLife2.Location = New System.Drawing.Point(218, 484)
        Me.picLife2.Name = "picLife2"
        Me.picLife2.Size = New System.Drawing.Size(16, 16)
        Me.picLife2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLife2.TabIndex = 18
        Me.picLife2.TabStop = False
        '
        'picLife3
        '
        Me.picLife3.BackColor = System.Drawing.Color.Transparent
        Me.picLife3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLife3.Image = My.Resources.Resources.life
        Me.picLife3.Location = New System.Drawing.Point(240, 484)
        Me.picLife3.Name = "picLife3"
        Me.picLife3.Size = New System.Drawing.Size(16, 16)
        Me.picLife3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLife3.TabIndex = 17
        Me.picLife3.TabStop = False
        '
        'picMute
        '
        Me.picMute.BackColor = System.Drawing.Color.Transparent
        Me.picMute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picMute.Image = My.Resources.Resources.mute
        Me.picMute.Location = New System.Drawing.Point(240, 440)
        Me.picMute.Name = "picMute"
        Me.picMute.Size = New System.Drawing.Size(16, 16)
        Me.picMute.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMute.TabIndex = 14
        Me.picMute.TabStop = False
        Me.picMute.Visible = False
        '
        'picThem3
        '
        Me.picThem3.BackColor = System.Drawing.Color.Transparent
        Me.picThem3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picThem3.Image = My.Resources.Resources.them
        Me.picThem3.Location = New System.Drawing.Point(208, 12)
        Me.picThem3.Name = "picThem3"
        Me.picThem3.Size = New System.Drawing.Size(48, 48)
        Me.picThem3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picThem3.TabIndex = 7
        Me.picThem3.TabStop = False
        Me.picThem3.Visible = False
        '
        'picThem2
        '
        Me.picThem2.BackColor = System.Drawing.Color.Transparent
        Me.picThem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picThem2.Image = My.Resources.Resources.them
        Me.picThem2.Location = New System.Drawing.Point(110, 12)
        Me.picThem2.Name = "picThem2"
        Me.picThem2.Size = New System.Drawing.Size(48, 48)
        Me.picThem2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picThem2.TabIndex = 6
        Me.picThem2.TabStop = False
        Me.picThem2.Visible = False
        '
        'picThem1
        '
        Me.picThem1.BackColor = System.Drawing.Color.Transparent
        Me.picThem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picThem1.Image = My.Resources.Resources.them
        Me.picThem1.Location = New System.Drawing.Point(12, 12)
        Me.picThem1.Name = "picThem1"
        Me.picThem1.Size = New System.Drawing.Size(48, 48)
        Me.picThem1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picThem1.TabIndex = 5
        Me.picThem1.TabStop = False
        Me.picThem1.Visible = False
        '
        'picFlash
        '
        Me.picFlash.BackColor = System.Drawing.Color.Transparent
        Me.picFlash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picFlash.Image = My.Resources.Resources.muzz
        Me.picFlash.Location = New System.Drawing.Point(110, 361)
        Me.picFlash.Name = "picFlash"
        Me.picFlash.Size = New System.Drawing.Size(48, 106)
        Me.picFlash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFlash.TabIndex = 4
        Me.picFlash.TabStop = False
        Me.picFlash.Visible = False
        '
        'picYou
        '
        Me.picYou.BackColor = System.Drawing.Color.Transparent
        Me.picYou.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picYou.Image = My.Resources.Resources.you
        Me.picYou.Location = New System.Drawing.Point(110, 463)
        Me.picYou.Name = "picYou"
        Me.picYou.Size = New System.Drawing.Size(48, 48)
        Me.picYou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picYou.TabIndex = 3
        Me.picYou.TabStop = False
        '
        'picBG
        '
        Me.picBG.Image = My.Resources.Resources.bg
        Me.picBG.Location = New System.Drawing.Point(0, -256)
        Me.picBG.Name = "picBG"
        Me.picBG.Size = New System.Drawing.Size(268, 768)
        Me.picBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBG.TabIndex = 2
        Me.picBG.TabStop = False
        '
        'game
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(268, 512)
        Me.Controls.Add(Me.picLife1)
        Me.Controls.Add(Me.picLife2)
        Me.Controls.Add(Me.picLife3)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.picMute)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblPaused)
        Me.Controls.Add(Me.picThem3)
        Me.Controls.Add(Me.picThem2)
        Me.Controls.Add(Me.picThem1)
        Me.Controls.Add(Me.picFlash)
        Me.Controls.Add(Me.picYou)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picBG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "game"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[Space Fire]"
        CType(Me.picLife1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLife2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLife3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picThem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picThem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picThem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents picBG As System.Windows.Forms.PictureBox
    Friend WithEvents tmrBG As System.Windows.Forms.Timer
    Friend WithEvents picYou As System.Windows.Forms.PictureBox
    Friend WithEvents picFlash As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents picThem1 As System.Windows.Forms.PictureBox
    Friend WithEvents picThem2 As System.Windows.Forms.PictureBox
    Friend WithEvents picThem3 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrBadguysMove As System.Windows.Forms.Timer
    Friend WithEvents tmrReload As System.Windows.Forms.Timer
    Friend WithEvents tmrInit As System.Windows.Forms.Timer
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents lblPaused As System.Windows.Forms.Label
    Friend WithEvents tmrBulletMove As System.Windows.Forms.Timer
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tmrExplode As System.Windows.Forms.Timer
    Friend WithEvents tmrShake As System.Windows.Forms.Timer
    Friend WithEvents picMute As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents picLife3 As System.Windows.Forms.PictureBox
    Friend WithEvents picLife2 As System.Windows.Forms.PictureBox
    Friend WithEvents picLife1 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrEndTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrEndGame As System.Windows.Forms.Timer
    Friend WithEvents tmrGetMouse As System.Windows.Forms.Timer
End Class
