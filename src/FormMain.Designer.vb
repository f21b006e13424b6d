<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip()
        Me.MenuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuChips = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPlayers = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelLevel = New System.Windows.Forms.Label()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.LabelBreak = New System.Windows.Forms.Label()
        Me.LabelBlinds = New System.Windows.Forms.Label()
        Me.LabelAnte = New System.Windows.Forms.Label()
        Me.LabelNext = New System.Windows.Forms.Label()
        Me.ButtonPrevious = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.PanelChips = New System.Windows.Forms.Panel()
        Me.SamplePanel = New System.Windows.Forms.Panel()
        Me.SampleLabelValue = New System.Windows.Forms.Label()
        Me.SampleLabelNoImage = New System.Windows.Forms.Label()
        Me.PictureBoxChip = New System.Windows.Forms.PictureBox()
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStripMain.SuspendLayout()
        Me.PanelChips.SuspendLayout()
        Me.SamplePanel.SuspendLayout()
        CType(Me.PictureBoxChip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSetup, Me.MenuChips, Me.MenuPayout, Me.MenuPlayers, Me.MenuPreferences, Me.MenuSave, Me.MenuRegister, Me.MenuAbout})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = "MenuStripMain"
        Me.MenuStripMain.Size = New System.Drawing.Size(740, 24)
        Me.MenuStripMain.TabIndex = 0
        '
        'MenuSetup
        '
        Me.MenuSetup.Name = "MenuSetup"
        Me.MenuSetup.Text = "Tournament setup"
        '
        'MenuChips
        '
        Me.MenuChips.Name = "MenuChips"
        Me.MenuChips.Text = "Chips"
        '
        'MenuPayout
        '
        Me.MenuPayout.Name = "MenuPayout"
        Me.MenuPayout.Text = "Payout"
        '
        'MenuPlayers
        '
        Me.MenuPlayers.Name = "MenuPlayers"
        Me.MenuPlayers.Text = "Players"
        '
        'MenuPreferences
        '
        Me.MenuPreferences.Name = "MenuPreferences"
        Me.MenuPreferences.Text = "Preferences"
        '
        'MenuSave
        '
        Me.MenuSave.Name = "MenuSave"
        Me.MenuSave.Text = "Save tournament"
        '
        'MenuRegister
        '
        Me.MenuRegister.Name = "MenuRegister"
        Me.MenuRegister.Text = "Register"
        '
        'MenuAbout
        '
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Text = "About"
        '
        'LabelLevel
        '
        Me.LabelLevel.BackColor = System.Drawing.Color.Transparent
        Me.LabelLevel.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelLevel.ForeColor = System.Drawing.Color.White
        Me.LabelLevel.Location = New System.Drawing.Point(20, 34)
        Me.LabelLevel.Name = "LabelLevel"
        Me.LabelLevel.Size = New System.Drawing.Size(700, 30)
        Me.LabelLevel.TabIndex = 1
        Me.LabelLevel.Text = "Level 1 of 1"
        Me.LabelLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTime
        '
        Me.LabelTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelTime.Font = New System.Drawing.Font("Tahoma", 60.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTime.ForeColor = System.Drawing.Color.White
        Me.LabelTime.Location = New System.Drawing.Point(20, 66)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(700, 100)
        Me.LabelTime.TabIndex = 2
        Me.LabelTime.Text = "20:00"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBreak
        '
        Me.LabelBreak.BackColor = System.Drawing.Color.Transparent
        Me.LabelBreak.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelBreak.ForeColor = System.Drawing.Color.White
        Me.LabelBreak.Location = New System.Drawing.Point(20, 166)
        Me.LabelBreak.Name = "LabelBreak"
        Me.LabelBreak.Size = New System.Drawing.Size(700, 24)
        Me.LabelBreak.TabIndex = 3
        Me.LabelBreak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBlinds
        '
        Me.LabelBlinds.BackColor = System.Drawing.Color.Transparent
        Me.LabelBlinds.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelBlinds.ForeColor = System.Drawing.Color.White
        Me.LabelBlinds.Location = New System.Drawing.Point(20, 192)
        Me.LabelBlinds.Name = "LabelBlinds"
        Me.LabelBlinds.Size = New System.Drawing.Size(700, 36)
        Me.LabelBlinds.TabIndex = 4
        Me.LabelBlinds.Text = "Blinds 10 / 20"
        Me.LabelBlinds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAnte
        '
        Me.LabelAnte.BackColor = System.Drawing.Color.Transparent
        Me.LabelAnte.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelAnte.ForeColor = System.Drawing.Color.White
        Me.LabelAnte.Location = New System.Drawing.Point(20, 230)
        Me.LabelAnte.Name = "LabelAnte"
        Me.LabelAnte.Size = New System.Drawing.Size(700, 26)
        Me.LabelAnte.TabIndex = 5
        Me.LabelAnte.Text = "Ante 0"
        Me.LabelAnte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNext
        '
        Me.LabelNext.BackColor = System.Drawing.Color.Transparent
        Me.LabelNext.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelNext.ForeColor = System.Drawing.Color.White
        Me.LabelNext.Location = New System.Drawing.Point(20, 258)
        Me.LabelNext.Name = "LabelNext"
        Me.LabelNext.Size = New System.Drawing.Size(700, 22)
        Me.LabelNext.TabIndex = 6
        Me.LabelNext.Text = "Last level"
        Me.LabelNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPrevious
        '
        Me.ButtonPrevious.BackColor = System.Drawing.Color.White
        Me.ButtonPrevious.Location = New System.Drawing.Point(215, 288)
        Me.ButtonPrevious.Name = "ButtonPrevious"
        Me.ButtonPrevious.Size = New System.Drawing.Size(90, 28)
        Me.ButtonPrevious.TabIndex = 7
        Me.ButtonPrevious.Text = "Previous"
        Me.ButtonPrevious.UseVisualStyleBackColor = False
        '
        'ButtonStart
        '
        Me.ButtonStart.BackColor = System.Drawing.Color.White
        Me.ButtonStart.Location = New System.Drawing.Point(325, 288)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(90, 28)
        Me.ButtonStart.TabIndex = 8
        Me.ButtonStart.Text = "Start"
        Me.ButtonStart.UseVisualStyleBackColor = False
        '
        'ButtonNext
        '
        Me.ButtonNext.BackColor = System.Drawing.Color.White
        Me.ButtonNext.Location = New System.Drawing.Point(435, 288)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(90, 28)
        Me.ButtonNext.TabIndex = 9
        Me.ButtonNext.Text = "Next"
        Me.ButtonNext.UseVisualStyleBackColor = False
        '
        'PanelChips
        '
        Me.PanelChips.BackColor = System.Drawing.Color.Transparent
        Me.PanelChips.Controls.Add(Me.SamplePanel)
        Me.PanelChips.Location = New System.Drawing.Point(20, 330)
        Me.PanelChips.Name = "PanelChips"
        Me.PanelChips.Size = New System.Drawing.Size(700, 90)
        Me.PanelChips.TabIndex = 10
        '
        'SamplePanel
        '
        Me.SamplePanel.Controls.Add(Me.SampleLabelValue)
        Me.SamplePanel.Controls.Add(Me.SampleLabelNoImage)
        Me.SamplePanel.Controls.Add(Me.PictureBoxChip)
        Me.SamplePanel.Location = New System.Drawing.Point(0, 0)
        Me.SamplePanel.Name = "SamplePanel"
        Me.SamplePanel.Size = New System.Drawing.Size(70, 90)
        Me.SamplePanel.TabIndex = 0
        Me.SamplePanel.Visible = False
        '
        'SampleLabelValue
        '
        Me.SampleLabelValue.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelValue.ForeColor = System.Drawing.Color.White
        Me.SampleLabelValue.Location = New System.Drawing.Point(0, 68)
        Me.SampleLabelValue.Name = "SampleLabelValue"
        Me.SampleLabelValue.Size = New System.Drawing.Size(70, 20)
        Me.SampleLabelValue.TabIndex = 2
        Me.SampleLabelValue.Text = "10"
        Me.SampleLabelValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleLabelNoImage
        '
        Me.SampleLabelNoImage.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelNoImage.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelNoImage.ForeColor = System.Drawing.Color.White
        Me.SampleLabelNoImage.Location = New System.Drawing.Point(3, 2)
        Me.SampleLabelNoImage.Name = "SampleLabelNoImage"
        Me.SampleLabelNoImage.Size = New System.Drawing.Size(64, 64)
        Me.SampleLabelNoImage.TabIndex = 1
        Me.SampleLabelNoImage.Text = "No image Click to select"
        Me.SampleLabelNoImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxChip
        '
        Me.PictureBoxChip.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxChip.Location = New System.Drawing.Point(3, 2)
        Me.PictureBoxChip.Name = "PictureBoxChip"
        Me.PictureBoxChip.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxChip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxChip.TabIndex = 0
        Me.PictureBoxChip.TabStop = False
        '
        'TimerClock
        '
        Me.TimerClock.Interval = 1000
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(740, 430)
        Me.Controls.Add(Me.PanelChips)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.ButtonPrevious)
        Me.Controls.Add(Me.LabelNext)
        Me.Controls.Add(Me.LabelAnte)
        Me.Controls.Add(Me.LabelBlinds)
        Me.Controls.Add(Me.LabelBreak)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelLevel)
        Me.Controls.Add(Me.MenuStripMain)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Big Slick Pro"
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
        Me.PanelChips.ResumeLayout(False)
        Me.SamplePanel.ResumeLayout(False)
        CType(Me.PictureBoxChip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuChips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPlayers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelLevel As System.Windows.Forms.Label
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents LabelBreak As System.Windows.Forms.Label
    Friend WithEvents LabelBlinds As System.Windows.Forms.Label
    Friend WithEvents LabelAnte As System.Windows.Forms.Label
    Friend WithEvents LabelNext As System.Windows.Forms.Label
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents PanelChips As System.Windows.Forms.Panel
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel
    Friend WithEvents SampleLabelValue As System.Windows.Forms.Label
    Friend WithEvents SampleLabelNoImage As System.Windows.Forms.Label
    Friend WithEvents PictureBoxChip As System.Windows.Forms.PictureBox
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
End Class
