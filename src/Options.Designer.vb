<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PlayerName = New System.Windows.Forms.TextBox()
        Me.OKBtn = New System.Windows.Forms.Button()
        Me.GroupBoxSpeed = New System.Windows.Forms.GroupBox()
        Me.RadioButtonSlow = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMedium = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFast = New System.Windows.Forms.RadioButton()
        Me.GroupBoxSounds = New System.Windows.Forms.GroupBox()
        Me.RadioButtonAllSounds = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNoSound = New System.Windows.Forms.RadioButton()
        Me.PictureBoxCards = New System.Windows.Forms.PictureBox()
        Me.GroupBoxBacks = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCard6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCard3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCard5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCard4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCard2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCard1 = New System.Windows.Forms.RadioButton()
        Me.LblEnterName = New System.Windows.Forms.Label()
        Me.GroupBoxAnimation = New System.Windows.Forms.GroupBox()
        Me.RadiobuttonAniOn = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAniOff = New System.Windows.Forms.RadioButton()
        Me.RBTarget1000 = New System.Windows.Forms.RadioButton()
        Me.RBTarget500 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxSpeed.SuspendLayout()
        Me.GroupBoxSounds.SuspendLayout()
        CType(Me.PictureBoxCards, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxBacks.SuspendLayout()
        Me.GroupBoxAnimation.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(211, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bezique Options"
        '
        'PlayerName
        '
        Me.PlayerName.Location = New System.Drawing.Point(184, 306)
        Me.PlayerName.Margin = New System.Windows.Forms.Padding(4)
        Me.PlayerName.Name = "PlayerName"
        Me.PlayerName.Size = New System.Drawing.Size(127, 23)
        Me.PlayerName.TabIndex = 3
        Me.PlayerName.Text = "Player"
        '
        'OKBtn
        '
        Me.OKBtn.AutoSize = True
        Me.OKBtn.BackColor = System.Drawing.Color.LawnGreen
        Me.OKBtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKBtn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OKBtn.Location = New System.Drawing.Point(139, 342)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(401, 26)
        Me.OKBtn.TabIndex = 7
        Me.OKBtn.Text = "Click here to action when finished or just start game."
        Me.OKBtn.UseVisualStyleBackColor = False
        '
        'GroupBoxSpeed
        '
        Me.GroupBoxSpeed.Controls.Add(Me.RadioButtonSlow)
        Me.GroupBoxSpeed.Controls.Add(Me.RadioButtonMedium)
        Me.GroupBoxSpeed.Controls.Add(Me.RadioButtonFast)
        Me.GroupBoxSpeed.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSpeed.Location = New System.Drawing.Point(230, 43)
        Me.GroupBoxSpeed.Name = "GroupBoxSpeed"
        Me.GroupBoxSpeed.Size = New System.Drawing.Size(226, 119)
        Me.GroupBoxSpeed.TabIndex = 9
        Me.GroupBoxSpeed.TabStop = False
        Me.GroupBoxSpeed.Text = "Speed at which card move"
        '
        'RadioButtonSlow
        '
        Me.RadioButtonSlow.AutoSize = True
        Me.RadioButtonSlow.Location = New System.Drawing.Point(17, 75)
        Me.RadioButtonSlow.Name = "RadioButtonSlow"
        Me.RadioButtonSlow.Size = New System.Drawing.Size(109, 20)
        Me.RadioButtonSlow.TabIndex = 2
        Me.RadioButtonSlow.Text = "Slow Speed"
        Me.RadioButtonSlow.UseVisualStyleBackColor = True
        '
        'RadioButtonMedium
        '
        Me.RadioButtonMedium.AutoSize = True
        Me.RadioButtonMedium.Checked = True
        Me.RadioButtonMedium.Location = New System.Drawing.Point(17, 49)
        Me.RadioButtonMedium.Name = "RadioButtonMedium"
        Me.RadioButtonMedium.Size = New System.Drawing.Size(132, 20)
        Me.RadioButtonMedium.TabIndex = 1
        Me.RadioButtonMedium.TabStop = True
        Me.RadioButtonMedium.Text = "Medium Speed"
        Me.RadioButtonMedium.UseVisualStyleBackColor = True
        '
        'RadioButtonFast
        '
        Me.RadioButtonFast.AutoSize = True
        Me.RadioButtonFast.Location = New System.Drawing.Point(17, 24)
        Me.RadioButtonFast.Name = "RadioButtonFast"
        Me.RadioButtonFast.Size = New System.Drawing.Size(107, 20)
        Me.RadioButtonFast.TabIndex = 0
        Me.RadioButtonFast.Text = "Fast Speed"
        Me.RadioButtonFast.UseVisualStyleBackColor = True
        '
        'GroupBoxSounds
        '
        Me.GroupBoxSounds.Controls.Add(Me.RadioButtonAllSounds)
        Me.GroupBoxSounds.Controls.Add(Me.RadioButtonNoSound)
        Me.GroupBoxSounds.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSounds.Location = New System.Drawing.Point(21, 34)
        Me.GroupBoxSounds.Name = "GroupBoxSounds"
        Me.GroupBoxSounds.Size = New System.Drawing.Size(193, 83)
        Me.GroupBoxSounds.TabIndex = 11
        Me.GroupBoxSounds.TabStop = False
        Me.GroupBoxSounds.Text = "Card Sounds on or off"
        '
        'RadioButtonAllSounds
        '
        Me.RadioButtonAllSounds.AutoSize = True
        Me.RadioButtonAllSounds.Location = New System.Drawing.Point(17, 49)
        Me.RadioButtonAllSounds.Name = "RadioButtonAllSounds"
        Me.RadioButtonAllSounds.Size = New System.Drawing.Size(101, 20)
        Me.RadioButtonAllSounds.TabIndex = 1
        Me.RadioButtonAllSounds.Text = "All Sounds"
        Me.RadioButtonAllSounds.UseVisualStyleBackColor = True
        '
        'RadioButtonNoSound
        '
        Me.RadioButtonNoSound.AutoSize = True
        Me.RadioButtonNoSound.Location = New System.Drawing.Point(17, 24)
        Me.RadioButtonNoSound.Name = "RadioButtonNoSound"
        Me.RadioButtonNoSound.Size = New System.Drawing.Size(94, 20)
        Me.RadioButtonNoSound.TabIndex = 0
        Me.RadioButtonNoSound.Text = "No Sound"
        Me.RadioButtonNoSound.UseVisualStyleBackColor = True
        '
        'PictureBoxCards
        '
        Me.PictureBoxCards.Location = New System.Drawing.Point(489, 146)
        Me.PictureBoxCards.Name = "PictureBoxCards"
        Me.PictureBoxCards.Size = New System.Drawing.Size(100, 152)
        Me.PictureBoxCards.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxCards.TabIndex = 13
        Me.PictureBoxCards.TabStop = False
        '
        'GroupBoxBacks
        '
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard6)
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard3)
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard5)
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard4)
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard2)
        Me.GroupBoxBacks.Controls.Add(Me.RadioButtonCard1)
        Me.GroupBoxBacks.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxBacks.Location = New System.Drawing.Point(0, 168)
        Me.GroupBoxBacks.Name = "GroupBoxBacks"
        Me.GroupBoxBacks.Size = New System.Drawing.Size(443, 89)
        Me.GroupBoxBacks.TabIndex = 14
        Me.GroupBoxBacks.TabStop = False
        Me.GroupBoxBacks.Text = "Choose your card back"
        '
        'RadioButtonCard6
        '
        Me.RadioButtonCard6.AutoSize = True
        Me.RadioButtonCard6.Location = New System.Drawing.Point(291, 50)
        Me.RadioButtonCard6.Name = "RadioButtonCard6"
        Me.RadioButtonCard6.Size = New System.Drawing.Size(125, 20)
        Me.RadioButtonCard6.TabIndex = 6
        Me.RadioButtonCard6.Text = "Card Back Six"
        Me.RadioButtonCard6.UseVisualStyleBackColor = True
        '
        'RadioButtonCard3
        '
        Me.RadioButtonCard3.AutoSize = True
        Me.RadioButtonCard3.Location = New System.Drawing.Point(289, 24)
        Me.RadioButtonCard3.Name = "RadioButtonCard3"
        Me.RadioButtonCard3.Size = New System.Drawing.Size(144, 20)
        Me.RadioButtonCard3.TabIndex = 5
        Me.RadioButtonCard3.Text = "Card Back Three"
        Me.RadioButtonCard3.UseVisualStyleBackColor = True
        '
        'RadioButtonCard5
        '
        Me.RadioButtonCard5.AutoSize = True
        Me.RadioButtonCard5.Location = New System.Drawing.Point(155, 50)
        Me.RadioButtonCard5.Name = "RadioButtonCard5"
        Me.RadioButtonCard5.Size = New System.Drawing.Size(130, 20)
        Me.RadioButtonCard5.TabIndex = 3
        Me.RadioButtonCard5.Text = "CardBack Five"
        Me.RadioButtonCard5.UseVisualStyleBackColor = True
        '
        'RadioButtonCard4
        '
        Me.RadioButtonCard4.AutoSize = True
        Me.RadioButtonCard4.Location = New System.Drawing.Point(17, 50)
        Me.RadioButtonCard4.Name = "RadioButtonCard4"
        Me.RadioButtonCard4.Size = New System.Drawing.Size(136, 20)
        Me.RadioButtonCard4.TabIndex = 2
        Me.RadioButtonCard4.Text = "Card Back Four"
        Me.RadioButtonCard4.UseVisualStyleBackColor = True
        '
        'RadioButtonCard2
        '
        Me.RadioButtonCard2.AutoSize = True
        Me.RadioButtonCard2.Location = New System.Drawing.Point(155, 24)
        Me.RadioButtonCard2.Name = "RadioButtonCard2"
        Me.RadioButtonCard2.Size = New System.Drawing.Size(132, 20)
        Me.RadioButtonCard2.TabIndex = 1
        Me.RadioButtonCard2.Text = "Card Back Two"
        Me.RadioButtonCard2.UseVisualStyleBackColor = True
        '
        'RadioButtonCard1
        '
        Me.RadioButtonCard1.AutoSize = True
        Me.RadioButtonCard1.Location = New System.Drawing.Point(17, 24)
        Me.RadioButtonCard1.Name = "RadioButtonCard1"
        Me.RadioButtonCard1.Size = New System.Drawing.Size(132, 20)
        Me.RadioButtonCard1.TabIndex = 0
        Me.RadioButtonCard1.Text = "Card Back One"
        Me.RadioButtonCard1.UseVisualStyleBackColor = True
        '
        'LblEnterName
        '
        Me.LblEnterName.AutoSize = True
        Me.LblEnterName.Location = New System.Drawing.Point(18, 313)
        Me.LblEnterName.Name = "LblEnterName"
        Me.LblEnterName.Size = New System.Drawing.Size(134, 16)
        Me.LblEnterName.TabIndex = 15
        Me.LblEnterName.Text = "Enter your name:"
        '
        'GroupBoxAnimation
        '
        Me.GroupBoxAnimation.Controls.Add(Me.RadiobuttonAniOn)
        Me.GroupBoxAnimation.Controls.Add(Me.RadioButtonAniOff)
        Me.GroupBoxAnimation.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAnimation.Location = New System.Drawing.Point(472, 43)
        Me.GroupBoxAnimation.Name = "GroupBoxAnimation"
        Me.GroupBoxAnimation.Size = New System.Drawing.Size(193, 83)
        Me.GroupBoxAnimation.TabIndex = 16
        Me.GroupBoxAnimation.TabStop = False
        Me.GroupBoxAnimation.Text = "Card Animations"
        '
        'RadiobuttonAniOn
        '
        Me.RadiobuttonAniOn.AutoSize = True
        Me.RadiobuttonAniOn.Location = New System.Drawing.Point(17, 49)
        Me.RadiobuttonAniOn.Name = "RadiobuttonAniOn"
        Me.RadiobuttonAniOn.Size = New System.Drawing.Size(130, 20)
        Me.RadiobuttonAniOn.TabIndex = 1
        Me.RadiobuttonAniOn.Text = "Full Animation"
        Me.RadiobuttonAniOn.UseVisualStyleBackColor = True
        '
        'RadioButtonAniOff
        '
        Me.RadioButtonAniOff.AutoSize = True
        Me.RadioButtonAniOff.Location = New System.Drawing.Point(17, 24)
        Me.RadioButtonAniOff.Name = "RadioButtonAniOff"
        Me.RadioButtonAniOff.Size = New System.Drawing.Size(123, 20)
        Me.RadioButtonAniOff.TabIndex = 0
        Me.RadioButtonAniOff.Text = "No Animation"
        Me.RadioButtonAniOff.UseVisualStyleBackColor = True
        '
        'RBTarget1000
        '
        Me.RBTarget1000.AutoSize = True
        Me.RBTarget1000.Location = New System.Drawing.Point(184, 279)
        Me.RBTarget1000.Name = "RBTarget1000"
        Me.RBTarget1000.Size = New System.Drawing.Size(113, 20)
        Me.RBTarget1000.TabIndex = 17
        Me.RBTarget1000.TabStop = True
        Me.RBTarget1000.Text = "Target 1000"
        Me.RBTarget1000.UseVisualStyleBackColor = True
        '
        'RBTarget500
        '
        Me.RBTarget500.AutoSize = True
        Me.RBTarget500.Location = New System.Drawing.Point(319, 278)
        Me.RBTarget500.Name = "RBTarget500"
        Me.RBTarget500.Size = New System.Drawing.Size(104, 20)
        Me.RBTarget500.TabIndex = 18
        Me.RBTarget500.TabStop = True
        Me.RBTarget500.Text = "Target 500"
        Me.RBTarget500.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 282)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Choose Target Score:"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Goldenrod
        Me.ClientSize = New System.Drawing.Size(693, 378)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RBTarget500)
        Me.Controls.Add(Me.RBTarget1000)
        Me.Controls.Add(Me.GroupBoxAnimation)
        Me.Controls.Add(Me.LblEnterName)
        Me.Controls.Add(Me.GroupBoxBacks)
        Me.Controls.Add(Me.PictureBoxCards)
        Me.Controls.Add(Me.GroupBoxSounds)
        Me.Controls.Add(Me.GroupBoxSpeed)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.PlayerName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Options"
        Me.Text = "Bezique Options"
        Me.GroupBoxSpeed.ResumeLayout(False)
        Me.GroupBoxSpeed.PerformLayout()
        Me.GroupBoxSounds.ResumeLayout(False)
        Me.GroupBoxSounds.PerformLayout()
        CType(Me.PictureBoxCards, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxBacks.ResumeLayout(False)
        Me.GroupBoxBacks.PerformLayout()
        Me.GroupBoxAnimation.ResumeLayout(False)
        Me.GroupBoxAnimation.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PlayerName As System.Windows.Forms.TextBox
    Friend WithEvents OKBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSpeed As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonSlow As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMedium As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFast As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxSounds As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonAllSounds As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonNoSound As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxCards As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxBacks As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCard4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard5 As System.Windows.Forms.RadioButton
    Friend WithEvents LblEnterName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAnimation As System.Windows.Forms.GroupBox
    Friend WithEvents RadiobuttonAniOn As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAniOff As System.Windows.Forms.RadioButton
    Friend WithEvents RBTarget1000 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTarget500 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
