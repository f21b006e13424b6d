<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPreferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPreferences))
        Me.OpenFileDialog_Pic = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog_Sound = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GBSounds = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ButtonSelectWarningSound = New System.Windows.Forms.Button
        Me.ButtonSelectBlindSound = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonPlayWarningSound = New System.Windows.Forms.Button
        Me.ButtonPlayBlindSound = New System.Windows.Forms.Button
        Me.GBBackground = New System.Windows.Forms.GroupBox
        Me.ButtonClearBackground = New System.Windows.Forms.Button
        Me.ButtonSelectBackgroundColor = New System.Windows.Forms.Button
        Me.ButtonBackground = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbLayout = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GBLabels = New System.Windows.Forms.GroupBox
        Me.ButtonSelectLabelColor = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.GBSounds.SuspendLayout()
        Me.GBBackground.SuspendLayout()
        Me.GBLabels.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog_Pic
        '
        Me.OpenFileDialog_Pic.Filter = "Images(BMP,JPG,PNG,TIF,GIF)|*.BMP;*.JPG;*.PNG;*.TIF;*.GIF|All files (*.*)|*.*"
        Me.OpenFileDialog_Pic.Title = "Select a background image"
        '
        'OpenFileDialog_Sound
        '
        Me.OpenFileDialog_Sound.Filter = "Sounds(WAV)|*.WAV|All files (*.*)|*.*"
        Me.OpenFileDialog_Sound.Title = "Select a sound"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        '
        'GBSounds
        '
        Me.GBSounds.BackColor = System.Drawing.Color.Transparent
        Me.GBSounds.Controls.Add(Me.Label6)
        Me.GBSounds.Controls.Add(Me.ButtonSelectWarningSound)
        Me.GBSounds.Controls.Add(Me.ButtonSelectBlindSound)
        Me.GBSounds.Controls.Add(Me.Label5)
        Me.GBSounds.Controls.Add(Me.Label3)
        Me.GBSounds.Controls.Add(Me.Label2)
        Me.GBSounds.Controls.Add(Me.ButtonPlayWarningSound)
        Me.GBSounds.Controls.Add(Me.ButtonPlayBlindSound)
        Me.GBSounds.ForeColor = System.Drawing.Color.White
        Me.GBSounds.Location = New System.Drawing.Point(12, 282)
        Me.GBSounds.Name = "GBSounds"
        Me.GBSounds.Size = New System.Drawing.Size(425, 120)
        Me.GBSounds.TabIndex = 36
        Me.GBSounds.TabStop = False
        Me.GBSounds.Text = "Sounds"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 17)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Select warning sound"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonSelectWarningSound
        '
        Me.ButtonSelectWarningSound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSelectWarningSound.FlatAppearance.BorderSize = 0
        Me.ButtonSelectWarningSound.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectWarningSound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectWarningSound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectWarningSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectWarningSound.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectWarningSound.Image = CType(resources.GetObject("ButtonSelectWarningSound.Image"), System.Drawing.Image)
        Me.ButtonSelectWarningSound.Location = New System.Drawing.Point(135, 65)
        Me.ButtonSelectWarningSound.Name = "ButtonSelectWarningSound"
        Me.ButtonSelectWarningSound.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSelectWarningSound.TabIndex = 38
        Me.ButtonSelectWarningSound.UseVisualStyleBackColor = False
        '
        'ButtonSelectBlindSound
        '
        Me.ButtonSelectBlindSound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSelectBlindSound.FlatAppearance.BorderSize = 0
        Me.ButtonSelectBlindSound.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBlindSound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBlindSound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBlindSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectBlindSound.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectBlindSound.Image = CType(resources.GetObject("ButtonSelectBlindSound.Image"), System.Drawing.Image)
        Me.ButtonSelectBlindSound.Location = New System.Drawing.Point(135, 21)
        Me.ButtonSelectBlindSound.Name = "ButtonSelectBlindSound"
        Me.ButtonSelectBlindSound.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSelectBlindSound.TabIndex = 37
        Me.ButtonSelectBlindSound.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 17)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Select blind sound"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(235, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Play warning sound"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(235, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 17)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Play blind sound"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonPlayWarningSound
        '
        Me.ButtonPlayWarningSound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPlayWarningSound.FlatAppearance.BorderSize = 0
        Me.ButtonPlayWarningSound.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayWarningSound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayWarningSound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayWarningSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPlayWarningSound.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPlayWarningSound.Image = CType(resources.GetObject("ButtonPlayWarningSound.Image"), System.Drawing.Image)
        Me.ButtonPlayWarningSound.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPlayWarningSound.Location = New System.Drawing.Point(360, 65)
        Me.ButtonPlayWarningSound.Name = "ButtonPlayWarningSound"
        Me.ButtonPlayWarningSound.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonPlayWarningSound.Size = New System.Drawing.Size(48, 38)
        Me.ButtonPlayWarningSound.TabIndex = 36
        Me.ButtonPlayWarningSound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPlayWarningSound.UseVisualStyleBackColor = False
        '
        'ButtonPlayBlindSound
        '
        Me.ButtonPlayBlindSound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPlayBlindSound.FlatAppearance.BorderSize = 0
        Me.ButtonPlayBlindSound.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayBlindSound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayBlindSound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonPlayBlindSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPlayBlindSound.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPlayBlindSound.Image = CType(resources.GetObject("ButtonPlayBlindSound.Image"), System.Drawing.Image)
        Me.ButtonPlayBlindSound.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPlayBlindSound.Location = New System.Drawing.Point(360, 21)
        Me.ButtonPlayBlindSound.Name = "ButtonPlayBlindSound"
        Me.ButtonPlayBlindSound.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonPlayBlindSound.Size = New System.Drawing.Size(48, 38)
        Me.ButtonPlayBlindSound.TabIndex = 35
        Me.ButtonPlayBlindSound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPlayBlindSound.UseVisualStyleBackColor = False
        '
        'GBBackground
        '
        Me.GBBackground.BackColor = System.Drawing.Color.Transparent
        Me.GBBackground.Controls.Add(Me.ButtonClearBackground)
        Me.GBBackground.Controls.Add(Me.ButtonSelectBackgroundColor)
        Me.GBBackground.Controls.Add(Me.ButtonBackground)
        Me.GBBackground.Controls.Add(Me.Label9)
        Me.GBBackground.Controls.Add(Me.Label8)
        Me.GBBackground.Controls.Add(Me.Label4)
        Me.GBBackground.Controls.Add(Me.cbLayout)
        Me.GBBackground.Controls.Add(Me.Label1)
        Me.GBBackground.ForeColor = System.Drawing.Color.White
        Me.GBBackground.Location = New System.Drawing.Point(12, 12)
        Me.GBBackground.Name = "GBBackground"
        Me.GBBackground.Size = New System.Drawing.Size(425, 161)
        Me.GBBackground.TabIndex = 37
        Me.GBBackground.TabStop = False
        Me.GBBackground.Text = "Background"
        '
        'ButtonClearBackground
        '
        Me.ButtonClearBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonClearBackground.FlatAppearance.BorderSize = 0
        Me.ButtonClearBackground.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonClearBackground.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonClearBackground.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonClearBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClearBackground.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClearBackground.Image = CType(resources.GetObject("ButtonClearBackground.Image"), System.Drawing.Image)
        Me.ButtonClearBackground.Location = New System.Drawing.Point(135, 65)
        Me.ButtonClearBackground.Name = "ButtonClearBackground"
        Me.ButtonClearBackground.Size = New System.Drawing.Size(48, 38)
        Me.ButtonClearBackground.TabIndex = 39
        Me.ButtonClearBackground.UseVisualStyleBackColor = False
        '
        'ButtonSelectBackgroundColor
        '
        Me.ButtonSelectBackgroundColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSelectBackgroundColor.FlatAppearance.BorderSize = 0
        Me.ButtonSelectBackgroundColor.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBackgroundColor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBackgroundColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectBackgroundColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectBackgroundColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectBackgroundColor.Image = CType(resources.GetObject("ButtonSelectBackgroundColor.Image"), System.Drawing.Image)
        Me.ButtonSelectBackgroundColor.Location = New System.Drawing.Point(135, 110)
        Me.ButtonSelectBackgroundColor.Name = "ButtonSelectBackgroundColor"
        Me.ButtonSelectBackgroundColor.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSelectBackgroundColor.TabIndex = 37
        Me.ButtonSelectBackgroundColor.UseVisualStyleBackColor = False
        '
        'ButtonBackground
        '
        Me.ButtonBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBackground.FlatAppearance.BorderSize = 0
        Me.ButtonBackground.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonBackground.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonBackground.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBackground.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBackground.Image = CType(resources.GetObject("ButtonBackground.Image"), System.Drawing.Image)
        Me.ButtonBackground.Location = New System.Drawing.Point(135, 21)
        Me.ButtonBackground.Name = "ButtonBackground"
        Me.ButtonBackground.Size = New System.Drawing.Size(48, 38)
        Me.ButtonBackground.TabIndex = 33
        Me.ButtonBackground.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(16, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 17)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Remove image"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(16, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 17)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Background color"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 17)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Select image"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLayout
        '
        Me.cbLayout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLayout.FormattingEnabled = True
        Me.cbLayout.Items.AddRange(New Object() {"None", "Tile", "Center", "Stretch", "Zoom"})
        Me.cbLayout.Location = New System.Drawing.Point(326, 31)
        Me.cbLayout.Name = "cbLayout"
        Me.cbLayout.Size = New System.Drawing.Size(82, 21)
        Me.cbLayout.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(235, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 17)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Image layout"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBLabels
        '
        Me.GBLabels.BackColor = System.Drawing.Color.Transparent
        Me.GBLabels.Controls.Add(Me.ButtonSelectLabelColor)
        Me.GBLabels.Controls.Add(Me.Label7)
        Me.GBLabels.ForeColor = System.Drawing.Color.White
        Me.GBLabels.Location = New System.Drawing.Point(12, 191)
        Me.GBLabels.Name = "GBLabels"
        Me.GBLabels.Size = New System.Drawing.Size(425, 75)
        Me.GBLabels.TabIndex = 38
        Me.GBLabels.TabStop = False
        Me.GBLabels.Text = "Text"
        '
        'ButtonSelectLabelColor
        '
        Me.ButtonSelectLabelColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSelectLabelColor.FlatAppearance.BorderSize = 0
        Me.ButtonSelectLabelColor.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectLabelColor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectLabelColor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSelectLabelColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectLabelColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectLabelColor.Image = CType(resources.GetObject("ButtonSelectLabelColor.Image"), System.Drawing.Image)
        Me.ButtonSelectLabelColor.Location = New System.Drawing.Point(135, 21)
        Me.ButtonSelectLabelColor.Name = "ButtonSelectLabelColor"
        Me.ButtonSelectLabelColor.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSelectLabelColor.TabIndex = 36
        Me.ButtonSelectLabelColor.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 17)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Select text color"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(449, 415)
        Me.Controls.Add(Me.GBLabels)
        Me.Controls.Add(Me.GBBackground)
        Me.Controls.Add(Me.GBSounds)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(465, 453)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(465, 453)
        Me.Name = "FormPreferences"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.GBSounds.ResumeLayout(False)
        Me.GBBackground.ResumeLayout(False)
        Me.GBLabels.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog_Pic As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog_Sound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents GBSounds As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSelectWarningSound As System.Windows.Forms.Button
    Friend WithEvents ButtonSelectBlindSound As System.Windows.Forms.Button
    Friend WithEvents ButtonPlayWarningSound As System.Windows.Forms.Button
    Friend WithEvents ButtonPlayBlindSound As System.Windows.Forms.Button
    Friend WithEvents GBBackground As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbLayout As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonBackground As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonSelectBackgroundColor As System.Windows.Forms.Button
    Friend WithEvents GBLabels As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonSelectLabelColor As System.Windows.Forms.Button
    Friend WithEvents ButtonClearBackground As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
