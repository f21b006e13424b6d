<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBlinds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBlinds))
        Me.PanelScrollHolder = New System.Windows.Forms.Panel()
        Me.PanelScroll = New System.Windows.Forms.Panel()
        Me.SamplePanel = New System.Windows.Forms.Panel()
        Me.SampleButtonAdd = New System.Windows.Forms.Button()
        Me.SampleButtonSub = New System.Windows.Forms.Button()
        Me.SampleCBBreak = New System.Windows.Forms.CheckBox()
        Me.SampleUDAnte = New System.Windows.Forms.NumericUpDown()
        Me.SampleUDBig = New System.Windows.Forms.NumericUpDown()
        Me.SampleUDSmall = New System.Windows.Forms.NumericUpDown()
        Me.SampleLabelAnte = New System.Windows.Forms.Label()
        Me.SampleLabelSmall = New System.Windows.Forms.Label()
        Me.SampleLabelBig = New System.Windows.Forms.Label()
        Me.SampleLabelBlindNum = New System.Windows.Forms.Label()
        Me.VScrollBar = New System.Windows.Forms.VScrollBar()
        Me.GBTimer = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UpDownWarningTime = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UpDownBlindTime = New System.Windows.Forms.NumericUpDown()
        Me.GBAdditional = New System.Windows.Forms.GroupBox()
        Me.UpDownAddonLevel = New System.Windows.Forms.NumericUpDown()
        Me.UpDownRebuyLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.UpDownAddonChips = New System.Windows.Forms.NumericUpDown()
        Me.UpDownRebuyChips = New System.Windows.Forms.NumericUpDown()
        Me.UpDownBuyinChips = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UpDownAddonDollar = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.UpDownRebuyDollar = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.UpDownBuyinDollar = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonSetupReport = New System.Windows.Forms.Button()
        Me.PanelScrollHolder.SuspendLayout()
        Me.PanelScroll.SuspendLayout()
        Me.SamplePanel.SuspendLayout()
        CType(Me.SampleUDAnte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SampleUDBig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SampleUDSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBTimer.SuspendLayout()
        CType(Me.UpDownWarningTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownBlindTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBAdditional.SuspendLayout()
        CType(Me.UpDownAddonLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRebuyLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownAddonChips, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRebuyChips, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownBuyinChips, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownAddonDollar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRebuyDollar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownBuyinDollar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelScrollHolder
        '
        Me.PanelScrollHolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelScrollHolder.BackColor = System.Drawing.Color.Gray
        Me.PanelScrollHolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelScrollHolder.Controls.Add(Me.PanelScroll)
        Me.PanelScrollHolder.Controls.Add(Me.VScrollBar)
        Me.PanelScrollHolder.Location = New System.Drawing.Point(16, 201)
        Me.PanelScrollHolder.Name = "PanelScrollHolder"
        Me.PanelScrollHolder.Size = New System.Drawing.Size(835, 157)
        Me.PanelScrollHolder.TabIndex = 134
        '
        'PanelScroll
        '
        Me.PanelScroll.BackColor = System.Drawing.Color.Black
        Me.PanelScroll.Controls.Add(Me.SamplePanel)
        Me.PanelScroll.Location = New System.Drawing.Point(0, 0)
        Me.PanelScroll.Name = "PanelScroll"
        Me.PanelScroll.Size = New System.Drawing.Size(805, 2000)
        Me.PanelScroll.TabIndex = 135
        '
        'SamplePanel
        '
        Me.SamplePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.SamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SamplePanel.Controls.Add(Me.SampleButtonAdd)
        Me.SamplePanel.Controls.Add(Me.SampleButtonSub)
        Me.SamplePanel.Controls.Add(Me.SampleCBBreak)
        Me.SamplePanel.Controls.Add(Me.SampleUDAnte)
        Me.SamplePanel.Controls.Add(Me.SampleUDBig)
        Me.SamplePanel.Controls.Add(Me.SampleUDSmall)
        Me.SamplePanel.Controls.Add(Me.SampleLabelAnte)
        Me.SamplePanel.Controls.Add(Me.SampleLabelSmall)
        Me.SamplePanel.Controls.Add(Me.SampleLabelBig)
        Me.SamplePanel.Controls.Add(Me.SampleLabelBlindNum)
        Me.SamplePanel.Location = New System.Drawing.Point(14, 11)
        Me.SamplePanel.Name = "SamplePanel"
        Me.SamplePanel.Size = New System.Drawing.Size(182, 130)
        Me.SamplePanel.TabIndex = 133
        Me.SamplePanel.Visible = False
        '
        'SampleButtonAdd
        '
        Me.SampleButtonAdd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SampleButtonAdd.BackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatAppearance.BorderSize = 0
        Me.SampleButtonAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SampleButtonAdd.Image = CType(resources.GetObject("SampleButtonAdd.Image"), System.Drawing.Image)
        Me.SampleButtonAdd.Location = New System.Drawing.Point(144, 3)
        Me.SampleButtonAdd.Name = "SampleButtonAdd"
        Me.SampleButtonAdd.Size = New System.Drawing.Size(25, 25)
        Me.SampleButtonAdd.TabIndex = 108
        Me.SampleButtonAdd.UseVisualStyleBackColor = False
        '
        'SampleButtonSub
        '
        Me.SampleButtonSub.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SampleButtonSub.BackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatAppearance.BorderSize = 0
        Me.SampleButtonSub.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SampleButtonSub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SampleButtonSub.Image = CType(resources.GetObject("SampleButtonSub.Image"), System.Drawing.Image)
        Me.SampleButtonSub.Location = New System.Drawing.Point(8, 3)
        Me.SampleButtonSub.Name = "SampleButtonSub"
        Me.SampleButtonSub.Size = New System.Drawing.Size(25, 25)
        Me.SampleButtonSub.TabIndex = 117
        Me.SampleButtonSub.UseVisualStyleBackColor = False
        '
        'SampleCBBreak
        '
        Me.SampleCBBreak.AutoSize = True
        Me.SampleCBBreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleCBBreak.ForeColor = System.Drawing.Color.White
        Me.SampleCBBreak.Location = New System.Drawing.Point(26, 34)
        Me.SampleCBBreak.Name = "SampleCBBreak"
        Me.SampleCBBreak.Size = New System.Drawing.Size(120, 17)
        Me.SampleCBBreak.TabIndex = 113
        Me.SampleCBBreak.Text = "Break after level"
        Me.SampleCBBreak.UseVisualStyleBackColor = True
        '
        'SampleUDAnte
        '
        Me.SampleUDAnte.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SampleUDAnte.Location = New System.Drawing.Point(82, 103)
        Me.SampleUDAnte.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SampleUDAnte.Name = "SampleUDAnte"
        Me.SampleUDAnte.ReadOnly = True
        Me.SampleUDAnte.Size = New System.Drawing.Size(91, 20)
        Me.SampleUDAnte.TabIndex = 112
        '
        'SampleUDBig
        '
        Me.SampleUDBig.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SampleUDBig.Location = New System.Drawing.Point(82, 78)
        Me.SampleUDBig.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SampleUDBig.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SampleUDBig.Name = "SampleUDBig"
        Me.SampleUDBig.ReadOnly = True
        Me.SampleUDBig.Size = New System.Drawing.Size(91, 20)
        Me.SampleUDBig.TabIndex = 111
        Me.SampleUDBig.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'SampleUDSmall
        '
        Me.SampleUDSmall.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SampleUDSmall.Location = New System.Drawing.Point(82, 53)
        Me.SampleUDSmall.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SampleUDSmall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SampleUDSmall.Name = "SampleUDSmall"
        Me.SampleUDSmall.ReadOnly = True
        Me.SampleUDSmall.Size = New System.Drawing.Size(91, 20)
        Me.SampleUDSmall.TabIndex = 110
        Me.SampleUDSmall.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SampleLabelAnte
        '
        Me.SampleLabelAnte.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelAnte.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelAnte.ForeColor = System.Drawing.Color.White
        Me.SampleLabelAnte.Location = New System.Drawing.Point(5, 103)
        Me.SampleLabelAnte.Name = "SampleLabelAnte"
        Me.SampleLabelAnte.Size = New System.Drawing.Size(75, 17)
        Me.SampleLabelAnte.TabIndex = 107
        Me.SampleLabelAnte.Text = "Ante"
        Me.SampleLabelAnte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SampleLabelSmall
        '
        Me.SampleLabelSmall.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelSmall.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelSmall.ForeColor = System.Drawing.Color.White
        Me.SampleLabelSmall.Location = New System.Drawing.Point(5, 53)
        Me.SampleLabelSmall.Name = "SampleLabelSmall"
        Me.SampleLabelSmall.Size = New System.Drawing.Size(75, 17)
        Me.SampleLabelSmall.TabIndex = 106
        Me.SampleLabelSmall.Text = "Small blind"
        Me.SampleLabelSmall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SampleLabelBig
        '
        Me.SampleLabelBig.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelBig.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelBig.ForeColor = System.Drawing.Color.White
        Me.SampleLabelBig.Location = New System.Drawing.Point(5, 78)
        Me.SampleLabelBig.Name = "SampleLabelBig"
        Me.SampleLabelBig.Size = New System.Drawing.Size(75, 17)
        Me.SampleLabelBig.TabIndex = 105
        Me.SampleLabelBig.Text = "Big blind"
        Me.SampleLabelBig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SampleLabelBlindNum
        '
        Me.SampleLabelBlindNum.BackColor = System.Drawing.Color.Transparent
        Me.SampleLabelBlindNum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SampleLabelBlindNum.ForeColor = System.Drawing.Color.White
        Me.SampleLabelBlindNum.Location = New System.Drawing.Point(0, 3)
        Me.SampleLabelBlindNum.Name = "SampleLabelBlindNum"
        Me.SampleLabelBlindNum.Size = New System.Drawing.Size(180, 25)
        Me.SampleLabelBlindNum.TabIndex = 104
        Me.SampleLabelBlindNum.Text = "Level 1"
        Me.SampleLabelBlindNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VScrollBar
        '
        Me.VScrollBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar.LargeChange = 50
        Me.VScrollBar.Location = New System.Drawing.Point(805, 0)
        Me.VScrollBar.Maximum = 1500
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(26, 153)
        Me.VScrollBar.SmallChange = 10
        Me.VScrollBar.TabIndex = 134
        '
        'GBTimer
        '
        Me.GBTimer.BackColor = System.Drawing.Color.Transparent
        Me.GBTimer.Controls.Add(Me.Label3)
        Me.GBTimer.Controls.Add(Me.Label4)
        Me.GBTimer.Controls.Add(Me.Label2)
        Me.GBTimer.Controls.Add(Me.UpDownWarningTime)
        Me.GBTimer.Controls.Add(Me.Label1)
        Me.GBTimer.Controls.Add(Me.UpDownBlindTime)
        Me.GBTimer.ForeColor = System.Drawing.Color.White
        Me.GBTimer.Location = New System.Drawing.Point(18, 22)
        Me.GBTimer.Name = "GBTimer"
        Me.GBTimer.Size = New System.Drawing.Size(395, 150)
        Me.GBTimer.TabIndex = 135
        Me.GBTimer.TabStop = False
        Me.GBTimer.Text = "Timer"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(210, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "minutes"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(210, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "minutes"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(79, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Warning at"
        '
        'UpDownWarningTime
        '
        Me.UpDownWarningTime.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownWarningTime.Location = New System.Drawing.Point(164, 78)
        Me.UpDownWarningTime.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.UpDownWarningTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownWarningTime.Name = "UpDownWarningTime"
        Me.UpDownWarningTime.Size = New System.Drawing.Size(40, 20)
        Me.UpDownWarningTime.TabIndex = 14
        Me.UpDownWarningTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(79, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Blind Duration"
        '
        'UpDownBlindTime
        '
        Me.UpDownBlindTime.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownBlindTime.Location = New System.Drawing.Point(164, 52)
        Me.UpDownBlindTime.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.UpDownBlindTime.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.UpDownBlindTime.Name = "UpDownBlindTime"
        Me.UpDownBlindTime.Size = New System.Drawing.Size(40, 20)
        Me.UpDownBlindTime.TabIndex = 12
        Me.UpDownBlindTime.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'GBAdditional
        '
        Me.GBAdditional.BackColor = System.Drawing.Color.Transparent
        Me.GBAdditional.Controls.Add(Me.UpDownAddonLevel)
        Me.GBAdditional.Controls.Add(Me.UpDownRebuyLevel)
        Me.GBAdditional.Controls.Add(Me.Label26)
        Me.GBAdditional.Controls.Add(Me.Label24)
        Me.GBAdditional.Controls.Add(Me.Label25)
        Me.GBAdditional.Controls.Add(Me.UpDownAddonChips)
        Me.GBAdditional.Controls.Add(Me.UpDownRebuyChips)
        Me.GBAdditional.Controls.Add(Me.UpDownBuyinChips)
        Me.GBAdditional.Controls.Add(Me.Label20)
        Me.GBAdditional.Controls.Add(Me.UpDownAddonDollar)
        Me.GBAdditional.Controls.Add(Me.Label17)
        Me.GBAdditional.Controls.Add(Me.UpDownRebuyDollar)
        Me.GBAdditional.Controls.Add(Me.Label19)
        Me.GBAdditional.Controls.Add(Me.UpDownBuyinDollar)
        Me.GBAdditional.ForeColor = System.Drawing.Color.White
        Me.GBAdditional.Location = New System.Drawing.Point(454, 22)
        Me.GBAdditional.Name = "GBAdditional"
        Me.GBAdditional.Size = New System.Drawing.Size(395, 150)
        Me.GBAdditional.TabIndex = 136
        Me.GBAdditional.TabStop = False
        '
        'UpDownAddonLevel
        '
        Me.UpDownAddonLevel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownAddonLevel.Location = New System.Drawing.Point(275, 104)
        Me.UpDownAddonLevel.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownAddonLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownAddonLevel.Name = "UpDownAddonLevel"
        Me.UpDownAddonLevel.Size = New System.Drawing.Size(46, 20)
        Me.UpDownAddonLevel.TabIndex = 145
        Me.UpDownAddonLevel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UpDownRebuyLevel
        '
        Me.UpDownRebuyLevel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownRebuyLevel.Location = New System.Drawing.Point(275, 78)
        Me.UpDownRebuyLevel.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownRebuyLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownRebuyLevel.Name = "UpDownRebuyLevel"
        Me.UpDownRebuyLevel.Size = New System.Drawing.Size(46, 20)
        Me.UpDownRebuyLevel.TabIndex = 144
        Me.UpDownRebuyLevel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(88, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 15)
        Me.Label26.TabIndex = 143
        Me.Label26.Text = "$"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(183, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 15)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "Chips"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(275, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 15)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "Level"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UpDownAddonChips
        '
        Me.UpDownAddonChips.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownAddonChips.Location = New System.Drawing.Point(183, 104)
        Me.UpDownAddonChips.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownAddonChips.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownAddonChips.Name = "UpDownAddonChips"
        Me.UpDownAddonChips.Size = New System.Drawing.Size(75, 20)
        Me.UpDownAddonChips.TabIndex = 140
        Me.UpDownAddonChips.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UpDownRebuyChips
        '
        Me.UpDownRebuyChips.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownRebuyChips.Location = New System.Drawing.Point(183, 78)
        Me.UpDownRebuyChips.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownRebuyChips.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownRebuyChips.Name = "UpDownRebuyChips"
        Me.UpDownRebuyChips.Size = New System.Drawing.Size(75, 20)
        Me.UpDownRebuyChips.TabIndex = 139
        Me.UpDownRebuyChips.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UpDownBuyinChips
        '
        Me.UpDownBuyinChips.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownBuyinChips.Location = New System.Drawing.Point(183, 52)
        Me.UpDownBuyinChips.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.UpDownBuyinChips.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDownBuyinChips.Name = "UpDownBuyinChips"
        Me.UpDownBuyinChips.Size = New System.Drawing.Size(75, 20)
        Me.UpDownBuyinChips.TabIndex = 138
        Me.UpDownBuyinChips.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(33, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 15)
        Me.Label20.TabIndex = 136
        Me.Label20.Text = "Add on"
        '
        'UpDownAddonDollar
        '
        Me.UpDownAddonDollar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownAddonDollar.Location = New System.Drawing.Point(88, 104)
        Me.UpDownAddonDollar.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.UpDownAddonDollar.Name = "UpDownAddonDollar"
        Me.UpDownAddonDollar.Size = New System.Drawing.Size(75, 20)
        Me.UpDownAddonDollar.TabIndex = 137
        Me.UpDownAddonDollar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(33, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 15)
        Me.Label17.TabIndex = 134
        Me.Label17.Text = "Rebuy"
        '
        'UpDownRebuyDollar
        '
        Me.UpDownRebuyDollar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownRebuyDollar.Location = New System.Drawing.Point(88, 78)
        Me.UpDownRebuyDollar.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.UpDownRebuyDollar.Name = "UpDownRebuyDollar"
        Me.UpDownRebuyDollar.Size = New System.Drawing.Size(75, 20)
        Me.UpDownRebuyDollar.TabIndex = 135
        Me.UpDownRebuyDollar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(33, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 15)
        Me.Label19.TabIndex = 132
        Me.Label19.Text = "Buy in"
        '
        'UpDownBuyinDollar
        '
        Me.UpDownBuyinDollar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UpDownBuyinDollar.Location = New System.Drawing.Point(88, 52)
        Me.UpDownBuyinDollar.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.UpDownBuyinDollar.Name = "UpDownBuyinDollar"
        Me.UpDownBuyinDollar.Size = New System.Drawing.Size(75, 20)
        Me.UpDownBuyinDollar.TabIndex = 133
        Me.UpDownBuyinDollar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(45, 377)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(79, 15)
        Me.Label31.TabIndex = 137
        Me.Label31.Text = "Setup report"
        '
        'ButtonSetupReport
        '
        Me.ButtonSetupReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSetupReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSetupReport.FlatAppearance.BorderSize = 0
        Me.ButtonSetupReport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSetupReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSetupReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSetupReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSetupReport.Image = CType(resources.GetObject("ButtonSetupReport.Image"), System.Drawing.Image)
        Me.ButtonSetupReport.Location = New System.Drawing.Point(142, 364)
        Me.ButtonSetupReport.Name = "ButtonSetupReport"
        Me.ButtonSetupReport.Size = New System.Drawing.Size(48, 38)
        Me.ButtonSetupReport.TabIndex = 138
        Me.ButtonSetupReport.UseVisualStyleBackColor = True
        '
        'FormBlinds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(864, 412)
        Me.Controls.Add(Me.ButtonSetupReport)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.GBAdditional)
        Me.Controls.Add(Me.GBTimer)
        Me.Controls.Add(Me.PanelScrollHolder)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(880, 855)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(880, 410)
        Me.Name = "FormBlinds"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup"
        Me.PanelScrollHolder.ResumeLayout(False)
        Me.PanelScroll.ResumeLayout(False)
        Me.SamplePanel.ResumeLayout(False)
        Me.SamplePanel.PerformLayout()
        CType(Me.SampleUDAnte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SampleUDBig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SampleUDSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBTimer.ResumeLayout(False)
        CType(Me.UpDownWarningTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownBlindTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBAdditional.ResumeLayout(False)
        CType(Me.UpDownAddonLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRebuyLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownAddonChips, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRebuyChips, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownBuyinChips, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownAddonDollar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRebuyDollar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownBuyinDollar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelScrollHolder As System.Windows.Forms.Panel
    Friend WithEvents PanelScroll As System.Windows.Forms.Panel
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel

    Friend WithEvents SampleCBBreak As System.Windows.Forms.CheckBox
    Friend WithEvents SampleUDAnte As System.Windows.Forms.NumericUpDown
    Friend WithEvents SampleUDBig As System.Windows.Forms.NumericUpDown
    Friend WithEvents SampleUDSmall As System.Windows.Forms.NumericUpDown
    Friend WithEvents SampleButtonAdd As System.Windows.Forms.Button
    Friend WithEvents SampleLabelAnte As System.Windows.Forms.Label
    Friend WithEvents SampleLabelSmall As System.Windows.Forms.Label
    Friend WithEvents SampleLabelBig As System.Windows.Forms.Label
    Friend WithEvents SampleLabelBlindNum As System.Windows.Forms.Label
    Friend WithEvents VScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents GBTimer As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UpDownWarningTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UpDownBlindTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents GBAdditional As System.Windows.Forms.GroupBox
    Friend WithEvents UpDownAddonLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDownRebuyLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents UpDownAddonChips As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDownRebuyChips As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDownBuyinChips As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents UpDownAddonDollar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents UpDownRebuyDollar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents UpDownBuyinDollar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ButtonSetupReport As System.Windows.Forms.Button
    Friend WithEvents SampleButtonSub As System.Windows.Forms.Button
End Class
